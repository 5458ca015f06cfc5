Option Strict On
Option Explicit On

Imports System

Namespace svcTicketTypeRef
    
    ''' <summary>
    ''' A flat view of a ticket type in which related records appear as UIDs and names rather than
    ''' nested objects. Its contract namespace ends in Model.Direct, not Model, so on the wire it is
    ''' a different type from anything declared under Model, even where the members look alike.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute(Name:="DirTicketType", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model.Direct"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")>  _
    Public Class DirTicketType
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Kept out of binary serialization under SerializableAttribute. Under the data-contract
        ''' serializer, this field holds the members received that this contract does not declare.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Every UID field here is 0 when the service omits it, so 0 cannot tell a missing link
        ''' from a real UID of 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CredentialCoderUIDField As Long
        
        ''' <summary>
        ''' Is Nothing when the service omits the name. Nothing and an empty string read as
        ''' different values here.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CredentialModelNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CredentialModelUIDField As Long
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NumeratorUIDField As Long
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TicketLayoutUIDField As Long
        
        ''' <summary>
        ''' OptionalFieldAttribute lets a binary stream that lacks this field still deserialize,
        ''' leaving the default of Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TicketTypeNameField As String
        
        ''' <summary>
        ''' Holds this record's own UID, unlike the sibling UID fields, which point at other
        ''' records.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UIDField As Long
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UseSectorField As Boolean
        
        ''' <summary>
        ''' Decimal.Equals compares numerically, so replacing 2.5 with 2.50 counts as no change. No
        ''' event is raised, and the stored value keeps its old scale, 2.5.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ValueField As Decimal
        
        ''' <summary>
        ''' Resending an instance that came from the serializer puts unknown members back on the
        ''' wire, as long as this property has not been cleared. BrowsableAttribute(false) hides it
        ''' from property grids. Its setter raises no PropertyChanged event.
        ''' </summary>
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' No member sets Name or Order, so wire names match the property names. The data-contract
        ''' serializer then orders members alphabetically, and the declaration order here happens to
        ''' match that.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CredentialCoderUID() As Long
            Get
                Return Me.CredentialCoderUIDField
            End Get
            Set
                ' Long.Equals compares by value, so setting CredentialCoderUID to 5 when it
                ' already holds 5 leaves it alone and raises nothing.
                If (Me.CredentialCoderUIDField.Equals(value) <> true) Then
                    Me.CredentialCoderUIDField = value
                    Me.RaisePropertyChanged("CredentialCoderUID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CredentialModelName() As String
            Get
                Return Me.CredentialModelNameField
            End Get
            Set
                ' The comparison is by reference, not by text. If the field holds "North" and an
                ' equal string built at run time arrives, listeners are notified even though the
                ' text is unchanged. Setting Nothing over Nothing raises nothing.
                If (Object.ReferenceEquals(Me.CredentialModelNameField, value) <> true) Then
                    Me.CredentialModelNameField = value
                    Me.RaisePropertyChanged("CredentialModelName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CredentialModelUID() As Long
            Get
                Return Me.CredentialModelUIDField
            End Get
            Set
                ' Same value-equality guard as the other Long setters. Listeners only hear about
                ' real changes to the number.
                If (Me.CredentialModelUIDField.Equals(value) <> true) Then
                    Me.CredentialModelUIDField = value
                    Me.RaisePropertyChanged("CredentialModelUID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property NumeratorUID() As Long
            Get
                Return Me.NumeratorUIDField
            End Get
            Set
                ' Only the number changes here. CredentialModelName and the other fields stay as
                ' they are.
                If (Me.NumeratorUIDField.Equals(value) <> true) Then
                    Me.NumeratorUIDField = value
                    Me.RaisePropertyChanged("NumeratorUID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TicketLayoutUID() As Long
            Get
                Return Me.TicketLayoutUIDField
            End Get
            Set
                ' Only a different number raises the event, so rewriting the same layout UID does
                ' not trigger listeners.
                If (Me.TicketLayoutUIDField.Equals(value) <> true) Then
                    Me.TicketLayoutUIDField = value
                    Me.RaisePropertyChanged("TicketLayoutUID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TicketTypeName() As String
            Get
                Return Me.TicketTypeNameField
            End Get
            Set
                ' Like CredentialModelName, an equal but distinct string instance counts as a
                ' change and raises the event.
                If (Object.ReferenceEquals(Me.TicketTypeNameField, value) <> true) Then
                    Me.TicketTypeNameField = value
                    Me.RaisePropertyChanged("TicketTypeName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property UID() As Long
            Get
                Return Me.UIDField
            End Get
            Set
                ' Changing UID notifies listeners through the same event as every other property.
                ' They tell the properties apart only by the name string.
                If (Me.UIDField.Equals(value) <> true) Then
                    Me.UIDField = value
                    Me.RaisePropertyChanged("UID")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Is False when the member is absent from the payload, which reads the same as an explicit
        ''' False.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property UseSector() As Boolean
            Get
                Return Me.UseSectorField
            End Get
            Set
                ' Setting False on a fresh instance raises nothing, because the field already
                ' starts at False.
                If (Me.UseSectorField.Equals(value) <> true) Then
                    Me.UseSectorField = value
                    Me.RaisePropertyChanged("UseSector")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Value() As Decimal
            Get
                Return Me.ValueField
            End Get
            Set
                ' The guard compares numerically, unlike the reference check on the string
                ' properties.
                If (Me.ValueField.Equals(value) <> true) Then
                    Me.ValueField = value
                    Me.RaisePropertyChanged("Value")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Every setter above raises this event, and only after a real change. Deserialization
        ''' writes the fields directly, so loading an instance raises no events.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Listeners run synchronously inside the setter, after the field has been updated, so they
        ''' already read the new value.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' When no handler is attached, RaiseEvent does nothing, so no null check is needed. If
            ' a handler throws, the exception leaves the setter after the field has already been
            ' updated. The sender is always this instance.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
