' Defines the data contracts and the WCF client used to exchange client, user, seller, cash
' register, warehouse and user type records with a remote service. Entity carries the identity and
' audit fields and the change notification that User, Seller, CashRegister, Warehouse and UserType
' inherit. DirClient is a separate, lighter record with its own copy of that plumbing. Each
' DataMember setter writes and raises PropertyChanged only when the new value differs from the
' stored one, so a bound view refreshes once per real change. ClientClient forwards each call to a
' channel typed by IClient and returns the records deserialized from the reply, while unknown
' incoming members are kept in ExtensionData.
Option Strict On
Option Explicit On

Imports System
Imports System.Runtime.Serialization

Namespace svcClientRef
    
    ''' <summary>
    ''' Base record for the contract types here. The KnownType list lets the serializer accept any
    ''' listed subclass where an Entity is declared, so a new subclass that travels as an Entity has
    ''' to be added to it. The DataContract Name and namespace, not the .NET class name, are what
    ''' must match the service's contract, so the class can be renamed only if those stay.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Entity", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model"),  _
     System.SerializableAttribute(),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(User)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(CashRegister)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(Seller)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(Client)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(Warehouse)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(UserType))>  _
    Public Class Entity
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds data members that arrive in a message but are not declared here, so they go back
        ''' out unchanged when the same object is sent again. NonSerialized keeps it out of the
        ''' binary formatter path.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets the formatter read streams that lack this field and leave it at its
        ''' default (False here) instead of failing; every field below carries the same marker for
        ''' the same reason.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private InactiveField As Boolean
        
        ''' <summary>
        ''' Stays at Date's default, the first day of year 1, when a message or stream does not
        ''' carry it.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private InsertDateField As Date
        
        ''' <summary>
        ''' Entity points at its own subclass User, so a User's audit fields refer to other User
        ''' records or to itself.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private InsertUserField As User
        
        ''' <summary>
        ''' Defaults to 0 when not sent; the shown code gives 0 no special meaning.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UIDField As Long
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UpdateDateField As Date
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UpdateUserField As User
        
        ''' <summary>
        ''' Browsable(false) hides this from property grids. Unlike the data properties, its setter
        ''' raises no PropertyChanged.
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
        ''' Value types such as Boolean are compared with Equals, so assigning False to a fresh
        ''' object, whose field is already False, neither writes nor notifies.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Inactive() As Boolean
            Get
                Return Me.InactiveField
            End Get
            Set
                ' Store and notify only on a real change, so assigning the current value is a
                ' no-op for listeners.
                If (Me.InactiveField.Equals(value) <> true) Then
                    Me.InactiveField = value
                    Me.RaisePropertyChanged("Inactive")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Date.Equals compares tick counts only, so a value at the same instant but with a
        ''' different Kind counts as unchanged and the stored Kind is kept.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property InsertDate() As Date
            Get
                Return Me.InsertDateField
            End Get
            Set
                If (Me.InsertDateField.Equals(value) <> true) Then
                    Me.InsertDateField = value
                    Me.RaisePropertyChanged("InsertDate")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Reference properties are compared by identity, not content.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property InsertUser() As User
            Get
                Return Me.InsertUserField
            End Get
            Set
                ' A different User object with identical fields still replaces the stored one and
                ' notifies. Editing a field of the stored User raises that User's own event, not
                ' this one.
                If (Object.ReferenceEquals(Me.InsertUserField, value) <> true) Then
                    Me.InsertUserField = value
                    Me.RaisePropertyChanged("InsertUser")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Worked example: with UID at 0, setting 0 does nothing; setting 42 stores 42 and raises
        ''' PropertyChanged("UID"); setting 42 again raises nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property UID() As Long
            Get
                Return Me.UIDField
            End Get
            Set
                If (Me.UIDField.Equals(value) <> true) Then
                    Me.UIDField = value
                    Me.RaisePropertyChanged("UID")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Same value check as InsertDate, so only a different tick count raises UpdateDate.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property UpdateDate() As Date
            Get
                Return Me.UpdateDateField
            End Get
            Set
                If (Me.UpdateDateField.Equals(value) <> true) Then
                    Me.UpdateDateField = value
                    Me.RaisePropertyChanged("UpdateDate")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Same identity check as InsertUser; assigning Nothing over a stored User counts as a
        ''' change and notifies.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property UpdateUser() As User
            Get
                Return Me.UpdateUserField
            End Get
            Set
                If (Object.ReferenceEquals(Me.UpdateUserField, value) <> true) Then
                    Me.UpdateUserField = value
                    Me.RaisePropertyChanged("UpdateUser")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Raised after the field is written, so a handler that reads the property sees the new
        ''' value.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so the subclasses can raise the one event declared here. RaiseEvent does
        ''' nothing when no handler is attached. The string must match the property name exactly,
        ''' because binding matches on it, and a misspelt name silently stops updates for that
        ''' property.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<summary>
    '''User
    '''</summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="User", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model.Security"),  _
     System.SerializableAttribute()>  _
    Public Class User
        Inherits Taltelor.Validate.svcClientRef.Entity
        
        ''' <summary>
        ''' Guid is a value type, so the AuthKey setter compares it with Equals rather than by
        ''' reference.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AuthKeyField As System.Guid
        
        ''' <summary>
        ''' Link to a Client record. The shown code does nothing to keep the Client's side of the
        ''' link in step.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClientField As Client
        
        ''' <summary>
        ''' Strings here are stored as given; no setter trims, validates or normalises them.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private EMailField As String
        
        ''' <summary>
        ''' Plain flag carried to and from the service; nothing in this class acts on it.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GenerateKeyField As Boolean
        
        ''' <summary>
        ''' Defaults to Date's minimum when the service omits it.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private LastAccessField As Date
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NameField As String
        
        ''' <summary>
        ''' Kept and sent like every other data member.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PasswordField As String
        
        ''' <summary>
        ''' Seller also holds a User, so the two records can point at each other; each side is
        ''' stored and set separately.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SellerField As Seller
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UserNameField As String
        
        ''' <summary>
        ''' UserType is itself an Entity, so it carries its own UID and audit fields.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UserTypeField As UserType
        
        ''' <summary>
        ''' Guid.Equals compares all sixteen bytes, so only a different key stores and raises
        ''' AuthKey.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AuthKey() As System.Guid
            Get
                Return Me.AuthKeyField
            End Get
            Set
                If (Me.AuthKeyField.Equals(value) <> true) Then
                    Me.AuthKeyField = value
                    Me.RaisePropertyChanged("AuthKey")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Identity check: assigning the same Client instance again raises nothing, but a copy of
        ''' it does.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Client() As Client
            Get
                Return Me.ClientField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ClientField, value) <> true) Then
                    Me.ClientField = value
                    Me.RaisePropertyChanged("Client")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Strings are compared by reference: assigning a new string with the same text as the
        ''' stored one still stores it and raises EMail. Only the very same instance, or Nothing
        ''' over Nothing, is skipped.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property EMail() As String
            Get
                Return Me.EMailField
            End Get
            Set
                If (Object.ReferenceEquals(Me.EMailField, value) <> true) Then
                    Me.EMailField = value
                    Me.RaisePropertyChanged("EMail")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Boolean Equals check, so toggling to the same value does not notify.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property GenerateKey() As Boolean
            Get
                Return Me.GenerateKeyField
            End Get
            Set
                If (Me.GenerateKeyField.Equals(value) <> true) Then
                    Me.GenerateKeyField = value
                    Me.RaisePropertyChanged("GenerateKey")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Same tick-count comparison as the Date properties in Entity.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property LastAccess() As Date
            Get
                Return Me.LastAccessField
            End Get
            Set
                If (Me.LastAccessField.Equals(value) <> true) Then
                    Me.LastAccessField = value
                    Me.RaisePropertyChanged("LastAccess")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows nothing in Entity, which has no Name; each subclass declares its own.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Name() As String
            Get
                Return Me.NameField
            End Get
            Set
                ' Reference check on a string, so an equal text from another source still
                ' notifies.
                If (Object.ReferenceEquals(Me.NameField, value) <> true) Then
                    Me.NameField = value
                    Me.RaisePropertyChanged("Name")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Same reference comparison as the other strings; equal text in a new instance counts as a
        ''' change.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Password() As String
            Get
                Return Me.PasswordField
            End Get
            Set
                If (Object.ReferenceEquals(Me.PasswordField, value) <> true) Then
                    Me.PasswordField = value
                    Me.RaisePropertyChanged("Password")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Setting User.Seller does not set that seller's User back; code that needs both
        ''' directions must assign both.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Seller() As Seller
            Get
                Return Me.SellerField
            End Get
            Set
                If (Object.ReferenceEquals(Me.SellerField, value) <> true) Then
                    Me.SellerField = value
                    Me.RaisePropertyChanged("Seller")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Reference check, as with the other string properties.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property UserName() As String
            Get
                Return Me.UserNameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.UserNameField, value) <> true) Then
                    Me.UserNameField = value
                    Me.RaisePropertyChanged("UserName")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Identity check: replacing the UserType with another object that holds the same data
        ''' still notifies.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property UserType() As UserType
            Get
                Return Me.UserTypeField
            End Get
            Set
                If (Object.ReferenceEquals(Me.UserTypeField, value) <> true) Then
                    Me.UserTypeField = value
                    Me.RaisePropertyChanged("UserType")
                End If
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Seller
    '''</summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Seller", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model"),  _
     System.SerializableAttribute()>  _
    Public Class Seller
        Inherits Taltelor.Validate.svcClientRef.Entity
        
        ''' <summary>
        ''' Seller and CashRegister each hold a reference to the other, kept as two independent
        ''' fields.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CashRegisterField As CashRegister
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClientField As Client
        
        ''' <summary>
        ''' String field; its content is not interpreted anywhere in this class.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DocField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NameField As String
        
        ''' <summary>
        ''' Compared with Equals in its setter, not by reference.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TypeField As SimpleTypesSellerType
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UserField As User
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private WarehouseField As Warehouse
        
        ''' <summary>
        ''' Assigning a CashRegister here leaves CashRegister.Seller as it was.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CashRegister() As CashRegister
            Get
                Return Me.CashRegisterField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CashRegisterField, value) <> true) Then
                    Me.CashRegisterField = value
                    Me.RaisePropertyChanged("CashRegister")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Same identity rule as User.Client; editing fields of the stored Client raises nothing
        ''' here.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Client() As Client
            Get
                Return Me.ClientField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ClientField, value) <> true) Then
                    Me.ClientField = value
                    Me.RaisePropertyChanged("Client")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Reference check on the string, as elsewhere.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Doc() As String
            Get
                Return Me.DocField
            End Get
            Set
                If (Object.ReferenceEquals(Me.DocField, value) <> true) Then
                    Me.DocField = value
                    Me.RaisePropertyChanged("Doc")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Seller's own Name, separate from the User's Name.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Name() As String
            Get
                Return Me.NameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.NameField, value) <> true) Then
                    Me.NameField = value
                    Me.RaisePropertyChanged("Name")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Uses Equals, so assigning a value equal to the stored one raises nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Type() As SimpleTypesSellerType
            Get
                Return Me.TypeField
            End Get
            Set
                If (Me.TypeField.Equals(value) <> true) Then
                    Me.TypeField = value
                    Me.RaisePropertyChanged("Type")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Back reference to a User; User.Seller is not updated from here.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property User() As User
            Get
                Return Me.UserField
            End Get
            Set
                If (Object.ReferenceEquals(Me.UserField, value) <> true) Then
                    Me.UserField = value
                    Me.RaisePropertyChanged("User")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Identity check: only a different Warehouse object, or Nothing, triggers a change.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Warehouse() As Warehouse
            Get
                Return Me.WarehouseField
            End Get
            Set
                If (Object.ReferenceEquals(Me.WarehouseField, value) <> true) Then
                    Me.WarehouseField = value
                    Me.RaisePropertyChanged("Warehouse")
                End If
            End Set
        End Property
    End Class
    
    '''<summary>
    '''CashRegister
    '''</summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="CashRegister", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model"),  _
     System.SerializableAttribute()>  _
    Public Class CashRegister
        Inherits Taltelor.Validate.svcClientRef.Entity
        
        ''' <summary>
        ''' Each record type here keeps its own Client link; nothing ties them to one another.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClientField As Client
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SellerField As Seller
        
        ''' <summary>
        ''' Status and Type are both compared with Equals in their setters.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private StatusField As SimpleTypesCashRegisterStatus
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TypeField As SimpleTypesCashRegisterType
        
        ''' <summary>
        ''' Decimal defaults to 0 when absent from a stream.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ValueField As Decimal
        
        ''' <summary>
        ''' Identity check on the Client reference.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Client() As Client
            Get
                Return Me.ClientField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ClientField, value) <> true) Then
                    Me.ClientField = value
                    Me.RaisePropertyChanged("Client")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Reference check on the string.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Name() As String
            Get
                Return Me.NameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.NameField, value) <> true) Then
                    Me.NameField = value
                    Me.RaisePropertyChanged("Name")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Back reference to Seller; not mirrored into Seller.CashRegister.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Seller() As Seller
            Get
                Return Me.SellerField
            End Get
            Set
                If (Object.ReferenceEquals(Me.SellerField, value) <> true) Then
                    Me.SellerField = value
                    Me.RaisePropertyChanged("Seller")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Equals-based check, so assigning the current status raises nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Status() As SimpleTypesCashRegisterStatus
            Get
                Return Me.StatusField
            End Get
            Set
                If (Me.StatusField.Equals(value) <> true) Then
                    Me.StatusField = value
                    Me.RaisePropertyChanged("Status")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Same Equals-based check as Status.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Type() As SimpleTypesCashRegisterType
            Get
                Return Me.TypeField
            End Get
            Set
                If (Me.TypeField.Equals(value) <> true) Then
                    Me.TypeField = value
                    Me.RaisePropertyChanged("Type")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Decimal.Equals ignores trailing zeros: with 1.0 stored, setting 1.00 counts as equal, so
        ''' nothing is written and the field keeps 1.0 with its original scale.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Value() As Decimal
            Get
                Return Me.ValueField
            End Get
            Set
                ' Setting 1.5 over 1.0 fails the Equals test, stores 1.5 and raises Value.
                If (Me.ValueField.Equals(value) <> true) Then
                    Me.ValueField = value
                    Me.RaisePropertyChanged("Value")
                End If
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Warehouse
    '''</summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Warehouse", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model"),  _
     System.SerializableAttribute()>  _
    Public Class Warehouse
        Inherits Taltelor.Validate.svcClientRef.Entity
        
        ''' <summary>
        ''' Link to the owning Client, stored independently of the Client's own data.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClientField As Client
        
        ''' <summary>
        ''' Reference check applies, as for every string here.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NameField As String
        
        ''' <summary>
        ''' Compared with Equals in its setter.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TypeField As SimpleTypesWarehouseType
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Client() As Client
            Get
                Return Me.ClientField
            End Get
            Set
                ' Assigning Nothing over a stored Client is a change and notifies.
                If (Object.ReferenceEquals(Me.ClientField, value) <> true) Then
                    Me.ClientField = value
                    Me.RaisePropertyChanged("Client")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Name() As String
            Get
                Return Me.NameField
            End Get
            Set
                ' An equal string from another instance still notifies.
                If (Object.ReferenceEquals(Me.NameField, value) <> true) Then
                    Me.NameField = value
                    Me.RaisePropertyChanged("Name")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Equals-based check, so only a different value raises Type.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Type() As SimpleTypesWarehouseType
            Get
                Return Me.TypeField
            End Get
            Set
                If (Me.TypeField.Equals(value) <> true) Then
                    Me.TypeField = value
                    Me.RaisePropertyChanged("Type")
                End If
            End Set
        End Property
    End Class
    
    '''<summary>
    '''UserType
    '''</summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="UserType", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model.Security"),  _
     System.SerializableAttribute()>  _
    Public Class UserType
        Inherits Taltelor.Validate.svcClientRef.Entity
        
        ''' <summary>
        ''' Free text carried with the type; not used by any shown logic.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescriptionField As String
        
        ''' <summary>
        ''' Defaults to Nothing, not an empty list, when absent; callers have to check before
        ''' enumerating.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private RulesField As System.Collections.Generic.List(Of EnumTypesRules)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TypeNameField As String
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Description() As String
            Get
                Return Me.DescriptionField
            End Get
            Set
                If (Object.ReferenceEquals(Me.DescriptionField, value) <> true) Then
                    Me.DescriptionField = value
                    Me.RaisePropertyChanged("Description")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The setter compares list identity, so Add, Remove or Clear on the stored list raise
        ''' nothing. To notify listeners, assign a new list instance.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Rules() As System.Collections.Generic.List(Of EnumTypesRules)
            Get
                Return Me.RulesField
            End Get
            Set
                If (Object.ReferenceEquals(Me.RulesField, value) <> true) Then
                    Me.RulesField = value
                    Me.RaisePropertyChanged("Rules")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Reference check on the string.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TypeName() As String
            Get
                Return Me.TypeNameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.TypeNameField, value) <> true) Then
                    Me.TypeNameField = value
                    Me.RaisePropertyChanged("TypeName")
                End If
            End Set
        End Property
    End Class
    
    '''<summary>
    '''DirClient
    '''</summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DirClient", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model.Direct"),  _
     System.SerializableAttribute()>  _
    Public Class DirClient
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' DirClient does not inherit Entity; of the identity fields it has only UID, and it keeps
        ''' its own ExtensionData and PropertyChanged plumbing, so changes to Entity do not reach
        ''' it.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' String stored as received from the service.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DisplayNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FullNameField As String
        
        ''' <summary>
        ''' Defaults to 0 when the service omits it.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UIDField As Long
        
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
        Public Property DisplayName() As String
            Get
                Return Me.DisplayNameField
            End Get
            Set
                ' Reference comparison: a new string with the same text still notifies.
                If (Object.ReferenceEquals(Me.DisplayNameField, value) <> true) Then
                    Me.DisplayNameField = value
                    Me.RaisePropertyChanged("DisplayName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property FullName() As String
            Get
                Return Me.FullNameField
            End Get
            Set
                ' Same reference rule as DisplayName.
                If (Object.ReferenceEquals(Me.FullNameField, value) <> true) Then
                    Me.FullNameField = value
                    Me.RaisePropertyChanged("FullName")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Worked example: from 0, setting 7 stores 7 and raises UID; setting 7 again raises
        ''' nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property UID() As Long
            Get
                Return Me.UIDField
            End Get
            Set
                If (Me.UIDField.Equals(value) <> true) Then
                    Me.UIDField = value
                    Me.RaisePropertyChanged("UID")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Separate from Entity's event; a handler on an Entity never sees DirClient changes.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same contract as Entity.RaisePropertyChanged: the name must match the property exactly.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Each method forwards to ClientBase's Channel, which opens on the first call if Open was not
    ''' called. Service faults, timeouts and transport errors surface as exceptions. A client that
    ''' has faulted cannot be reused; calling Close on it throws, so Abort is the way to release it.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class ClientClient
        Inherits System.ServiceModel.ClientBase(Of IClient)
        Implements IClient
        
        ''' <summary>
        ''' Uses the one endpoint in configuration that implements IClient; construction throws if
        ''' there are none or several.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Selects a named endpoint from configuration, for when more than one serves IClient.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Takes binding and behaviour from the named endpoint but sends to the given address
        ''' instead of the configured one.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Needs no configuration at all; the caller supplies the binding and the address.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Returns the list deserialized from the reply; it is a new list on each call.
        ''' </summary>
        Public Function GetClients() As System.Collections.Generic.List(Of Client) Implements IClient.GetClients
            Return MyBase.Channel.GetClients
        End Function
        
        ''' <summary>
        ''' Returns DirClient records, which carry only UID and the name fields, not full Client
        ''' records.
        ''' </summary>
        Public Function GetDirClients() As System.Collections.Generic.List(Of DirClient) Implements IClient.GetDirClients
            Return MyBase.Channel.GetDirClients
        End Function
        
        ''' <summary>
        ''' The record comes from the service; the shown code does not define what comes back when
        ''' no client has that UID.
        ''' </summary>
        Public Function GetClientByUID(ByVal intUID As Long) As Client Implements IClient.GetClientByUID
            Return MyBase.Channel.GetClientByUID(intUID)
        End Function
        
        ''' <summary>
        ''' Same shape as GetDirClients; which clients qualify is decided by the service.
        ''' </summary>
        Public Function GetWithActiveActivity() As System.Collections.Generic.List(Of DirClient) Implements IClient.GetWithActiveActivity
            Return MyBase.Channel.GetWithActiveActivity
        End Function
        
        ''' <summary>
        ''' The returned Client is a new object deserialized from the reply, not oClient, so any
        ''' value the service sets is visible only on the result.
        ''' </summary>
        Public Function Save(ByVal oClient As Client) As Client Implements IClient.Save
            Return MyBase.Channel.Save(oClient)
        End Function
    End Class
    
End Namespace
