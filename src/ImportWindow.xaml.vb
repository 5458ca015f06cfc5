' A WPF window that signs a user in through the authentication service, admits only users whose
' type holds the log_admin or log_ticketprint rule, and then fills the activity list for that
' user's client. The _User field links the steps: btnLogin_Click sets it, and LoadActivities and
' AddCredentials read it, so login must succeed before any activity call. AddCredentials attaches
' the user's AuthKey as a message header to calls made inside the scope it opens.
Imports System.ServiceModel
Imports System.Windows

Imports Taltelor.Validate.svcAutheticationRef

Partial Public Class ImportWindow
    ''' <summary>
    ''' Stays Nothing until Authenticate returns; LoadActivities and AddCredentials dereference it
    ''' without checking.
    ''' </summary>
    Private _User As User
    Private Delegate Sub UpdateProgressBarDelegate(ByVal dp As DependencyProperty, ByVal value As Object)
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub ImportWindow_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded
        txtUserName.Focus()
    End Sub



    Private Sub btnLogin_Click(sender As Object, e As RoutedEventArgs) Handles btnLogin.Click
        ' Whitespace-only input counts as empty, so "   " as a password is rejected before any
        ' service call.
        If Len(Trim(txtUserName.Text)) = 0 OrElse Len(Trim(txtPassword.Password)) = 0 Then
            MessageBox.Show("Preencha o login e senha", "Login", MessageBoxButton.OK, MessageBoxImage.Exclamation)
            Return
        End If

        Me.Cursor = Input.Cursors.Wait

        Dim client As New AuthenticationClient
        Try
            _User = client.Authenticate(txtUserName.Text, txtPassword.Password)

            ' The user is refused only when the rule list has neither rule; for example, a user
            ' with log_ticketprint alone passes.
            If Not _User.UserType.Rules.Contains(EnumTypesRules.log_admin) And Not _User.UserType.Rules.Contains(EnumTypesRules.log_ticketprint) Then
                Me.Cursor = Input.Cursors.Arrow
                MessageBox.Show("Não autorizado", "Login", MessageBoxButton.OK, MessageBoxImage.Exclamation)
                Return
            End If

            _User.Password = txtPassword.Password
            Me.Cursor = Input.Cursors.Arrow
            ' Once accepted, the credentials are locked so later activity calls stay tied to this
            ' user.
            txtUserName.IsEnabled = False
            txtPassword.IsEnabled = False
            btnLogin.IsEnabled = False

            LoadActivities()

        Catch ex As ServiceModel.Security.MessageSecurityException
            Me.Cursor = Input.Cursors.Arrow
            ' The type check is an exact match, so a generic FaultException(Of T) gets the generic
            ' security message instead.
            If ex.InnerException IsNot Nothing AndAlso ex.InnerException.GetType Is GetType(ServiceModel.FaultException) Then
                MessageBox.Show(DirectCast(ex.InnerException, ServiceModel.FaultException).Message, "Login", MessageBoxButton.OK, MessageBoxImage.Exclamation)
            Else
                MessageBox.Show("Falha de segurança", "Login", MessageBoxButton.OK, MessageBoxImage.Exclamation)
            End If
        Catch ex As Exception
            Me.Cursor = Input.Cursors.Arrow
            MessageBox.Show("Falha no sistema: " & ex.Message, "Login", MessageBoxButton.OK, MessageBoxImage.Exclamation)
        Finally
            ' A faulted client can only be aborted; Close would throw.
            If client.State = CommunicationState.Faulted Then client.Abort() Else client.Close()
        End Try

    End Sub

    Sub LoadActivities()
        Try

            Dim activities As List(Of Taltelor.Validate.svcActivityRef.DirActivity)
            ' The scope opens on ac's channel, so the AuthKey header travels with
            ' GetActiveByClient; Using disposes the scope before the client.
            Using ac As New Taltelor.Validate.svcActivityRef.ActivityClient, scope As OperationContextScope = AddCredentials(ac)
                activities = ac.GetActiveByClient(_User.Client.UID)
            End Using

            ' These controls are enabled only when the activity call succeeds; on failure they
            ' keep their earlier state.
            cboActivity.ItemsSource = activities
            cboActivity.IsEnabled = True
            btnImport.IsEnabled = True
            prbImport.IsEnabled = True

        Catch ex As Exception
            MessageBox.Show("Falha no sistema: " & ex.Message, "Atividades", MessageBoxButton.OK, MessageBoxImage.Exclamation)
        End Try
    End Sub

    Private Function AddCredentials(ByRef Service As Object) As OperationContextScope
        ' Service is late-bound, so whatever is passed must expose InnerChannel at run time. The
        ' caller disposes the returned scope after its call.
        Dim scope = New OperationContextScope(DirectCast(Service.InnerChannel, IContextChannel))
        Dim untypedMessageHeader = New ServiceModel.MessageHeader(Of String)(_User.AuthKey.ToString).GetUntypedHeader("AuthKey", "http://tempuri.org/")
        ' Current is the context of the scope opened just above, so the header applies only to
        ' calls made while that scope is active.
        ServiceModel.OperationContext.Current.OutgoingMessageHeaders.Add(untypedMessageHeader)
        Return scope
    End Function

End Class
