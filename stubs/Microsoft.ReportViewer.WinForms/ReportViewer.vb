' Plain stand-in for Microsoft.Reporting.WinForms (ReportViewer): it keeps the report name and data sources it is given and renders nothing.
Imports System.Collections.ObjectModel
Imports System.Windows.Forms

Namespace Microsoft.Reporting.WinForms

    Public Enum DisplayMode
        Normal
        PrintLayout
    End Enum

    Public Enum ZoomMode
        Percent
        PageWidth
        FullPage
    End Enum

    Public Class ReportDataSource
        Public Property Name As String
        Public Property Value As Object

        Public Sub New(ByVal name As String, ByVal value As Object)
            Me.Name = name
            Me.Value = value
        End Sub
    End Class

    Public Class LocalReport
        Public Property ReportEmbeddedResource As String
        Public ReadOnly Property DataSources As New Collection(Of ReportDataSource)

        Public Sub Refresh()
        End Sub
    End Class

    ''' <summary>
    ''' RefreshReport, SetDisplayMode and LocalReport.Refresh do nothing in this stub, whereas
    ''' ReportViewer renders the local report and switches its layout.
    ''' </summary>
    Public Class ReportViewer
        Inherits UserControl

        Public ReadOnly Property LocalReport As New LocalReport
        Public Property ZoomMode As ZoomMode

        Public Sub RefreshReport()
        End Sub

        Public Sub SetDisplayMode(ByVal mode As DisplayMode)
        End Sub
    End Class

End Namespace
