' Carries one ticket lot row received from a WCF service: hall, ticket type and credential model
' names, the lot number, quantity, start date and value. Each DataMember setter writes and raises
' PropertyChanged only when the new value differs from the stored one, and members the contract
' does not declare are kept in ExtensionData so they survive a round trip. The class stands alone
' and inherits no base record.
Option Strict On
Option Explicit On

Imports System
Imports System.Runtime.Serialization

Namespace svcTicketRef
    
    '''<summary>
    '''TicketLot
    '''</summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="TicketLot", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model.View"),  _
     System.SerializableAttribute()>  _
    Public Class TicketLot
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds undeclared members from the incoming message; NonSerialized keeps it out of the
        ''' binary formatter path.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField on each field lets streams without it load, leaving the default.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CredentialModelNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private HallNameField As String
        
        ''' <summary>
        ''' Integer defaulting to 0 when absent; compared with Equals in its setter.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private LotField As Integer
        
        ''' <summary>
        ''' Same default and comparison as Lot.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private QuantityField As Integer
        
        ''' <summary>
        ''' Date compared by tick count, so a different Kind at the same instant counts as
        ''' unchanged.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private StartDateField As Date
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TicketTypeNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ValueField As Decimal
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CredentialModelName() As String
            Get
                Return Me.CredentialModelNameField
            End Get
            Set
                ' Strings are compared by reference: new text equal to the stored value still
                ' notifies.
                If (Object.ReferenceEquals(Me.CredentialModelNameField, value) <> true) Then
                    Me.CredentialModelNameField = value
                    Me.RaisePropertyChanged("CredentialModelName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property HallName() As String
            Get
                Return Me.HallNameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.HallNameField, value) <> true) Then
                    Me.HallNameField = value
                    Me.RaisePropertyChanged("HallName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Lot() As Integer
            Get
                Return Me.LotField
            End Get
            Set
                ' Worked example: with Lot at 3, setting 3 does nothing, while setting 4 stores it
                ' and raises Lot.
                If (Me.LotField.Equals(value) <> true) Then
                    Me.LotField = value
                    Me.RaisePropertyChanged("Lot")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Quantity() As Integer
            Get
                Return Me.QuantityField
            End Get
            Set
                If (Me.QuantityField.Equals(value) <> true) Then
                    Me.QuantityField = value
                    Me.RaisePropertyChanged("Quantity")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property StartDate() As Date
            Get
                Return Me.StartDateField
            End Get
            Set
                If (Me.StartDateField.Equals(value) <> true) Then
                    Me.StartDateField = value
                    Me.RaisePropertyChanged("StartDate")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TicketTypeName() As String
            Get
                Return Me.TicketTypeNameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.TicketTypeNameField, value) <> true) Then
                    Me.TicketTypeNameField = value
                    Me.RaisePropertyChanged("TicketTypeName")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Decimal.Equals ignores scale, so 10.0 over 10.00 counts as unchanged and keeps the old
        ''' scale.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Value() As Decimal
            Get
                Return Me.ValueField
            End Get
            Set
                If (Me.ValueField.Equals(value) <> true) Then
                    Me.ValueField = value
                    Me.RaisePropertyChanged("Value")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Raised after the field changes, so handlers read the new value.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' RaiseEvent does nothing without handlers; the name must match the property exactly for
        ''' bindings to update.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
