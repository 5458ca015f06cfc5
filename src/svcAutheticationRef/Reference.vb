' Defines the entity types for the authentication service reference. Entity holds the identity and
' audit members shared by its derived types and owns the change-notification event, and User adds
' account members on top. Each data-member setter stores a value and calls RaisePropertyChanged
' only when the value differs: reference identity is used for strings and objects, Equals for
' value types. Entity's KnownType list names the derived types the serializer may meet where
' Entity is declared.
Option Strict On
Option Explicit On


Namespace svcAutheticationRef
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Entity", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model"),  _
     System.SerializableAttribute(),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(Taltelor.Validate.svcAutheticationRef.Client)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(Taltelor.Validate.svcAutheticationRef.Seller)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(Taltelor.Validate.svcAutheticationRef.User)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(Taltelor.Validate.svcAutheticationRef.UserType)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(Taltelor.Validate.svcAutheticationRef.Warehouse)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(Taltelor.Validate.svcAutheticationRef.CashRegister))>  _
    Partial Public Class Entity
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Excluded from the binary formatter. The DataContract serializer reaches it through
        ''' ExtensionData.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Starts False.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private InactiveField As Boolean
        
        ''' <summary>
        ''' Starts at Date.MinValue. A reply that omits the element leaves that value, not Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private InsertDateField As Date
        
        ''' <summary>
        ''' Declared as User, and User itself derives from Entity. A User whose InsertUser is the
        ''' same User forms a cycle, which the serializer rejects without reference tracking.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private InsertUserField As Taltelor.Validate.svcAutheticationRef.User
        
        ''' <summary>
        ''' Starts at 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UIDField As Long
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UpdateDateField As Date
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UpdateUserField As Taltelor.Validate.svcAutheticationRef.User
        
        ''' <summary>
        ''' Keeps unknown incoming elements so they are written back on the next send. No change
        ''' event is raised when it is replaced.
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
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Inactive() As Boolean
            Get
                Return Me.InactiveField
            End Get
            Set
                ' Boolean value comparison. Only an actual flip raises "Inactive".
                If (Me.InactiveField.Equals(value) <> true) Then
                    Me.InactiveField = value
                    Me.RaisePropertyChanged("Inactive")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property InsertDate() As Date
            Get
                Return Me.InsertDateField
            End Get
            Set
                ' Date.Equals compares ticks and ignores Kind. Example: with a Local date stored,
                ' assigning a Utc date with the same ticks is treated as equal, so no event fires
                ' and the Local Kind is kept.
                If (Me.InsertDateField.Equals(value) <> true) Then
                    Me.InsertDateField = value
                    Me.RaisePropertyChanged("InsertDate")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property InsertUser() As Taltelor.Validate.svcAutheticationRef.User
            Get
                Return Me.InsertUserField
            End Get
            Set
                ' Compares identity, so a reloaded copy of the same user still counts as a change.
                If (Object.ReferenceEquals(Me.InsertUserField, value) <> true) Then
                    Me.InsertUserField = value
                    Me.RaisePropertyChanged("InsertUser")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property UID() As Long
            Get
                Return Me.UIDField
            End Get
            Set
                ' Long value comparison, as in DirActivity.UID.
                If (Me.UIDField.Equals(value) <> true) Then
                    Me.UIDField = value
                    Me.RaisePropertyChanged("UID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property UpdateDate() As Date
            Get
                Return Me.UpdateDateField
            End Get
            Set
                ' Same tick-only comparison as InsertDate.
                If (Me.UpdateDateField.Equals(value) <> true) Then
                    Me.UpdateDateField = value
                    Me.RaisePropertyChanged("UpdateDate")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property UpdateUser() As Taltelor.Validate.svcAutheticationRef.User
            Get
                Return Me.UpdateUserField
            End Get
            Set
                ' Same identity rule as InsertUser.
                If (Object.ReferenceEquals(Me.UpdateUserField, value) <> true) Then
                    Me.UpdateUserField = value
                    Me.RaisePropertyChanged("UpdateUser")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Declared once here. Every derived type shares it through inheritance.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so derived types such as User can fire the event with their own property
        ''' names.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Does nothing when no handler is attached. Handlers run synchronously inside the
            ' setter that called it.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<summary>
    '''User
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="User", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model.Security"),  _
     System.SerializableAttribute()>  _
    Partial Public Class User
        Inherits Taltelor.Validate.svcAutheticationRef.Entity
        
        ''' <summary>
        ''' A Guid value, not a reference. Assignment copies it, and it can never be Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AuthKeyField As System.Guid
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClientField As Taltelor.Validate.svcAutheticationRef.Client
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private EMailField As String
        
        ''' <summary>
        ''' Starts False.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GenerateKeyField As Boolean
        
        ''' <summary>
        ''' Starts at Date.MinValue until assigned or deserialized.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private LastAccessField As Date
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PasswordField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SellerField As Taltelor.Validate.svcAutheticationRef.Seller
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UserNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UserTypeField As Taltelor.Validate.svcAutheticationRef.UserType
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AuthKey() As System.Guid
            Get
                Return Me.AuthKeyField
            End Get
            Set
                ' Guid.Equals compares all 128 bits by value, so assigning an equal Guid is
                ' silent.
                If (Me.AuthKeyField.Equals(value) <> true) Then
                    Me.AuthKeyField = value
                    Me.RaisePropertyChanged("AuthKey")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Client() As Taltelor.Validate.svcAutheticationRef.Client
            Get
                Return Me.ClientField
            End Get
            Set
                ' Identity test on the Client reference.
                If (Object.ReferenceEquals(Me.ClientField, value) <> true) Then
                    Me.ClientField = value
                    Me.RaisePropertyChanged("Client")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property EMail() As String
            Get
                Return Me.EMailField
            End Get
            Set
                ' The wire name is "EMail", exactly as cased here, and differs from Client.Email
                ' in the activity reference.
                If (Object.ReferenceEquals(Me.EMailField, value) <> true) Then
                    Me.EMailField = value
                    Me.RaisePropertyChanged("EMail")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property GenerateKey() As Boolean
            Get
                Return Me.GenerateKeyField
            End Get
            Set
                ' Boolean value comparison.
                If (Me.GenerateKeyField.Equals(value) <> true) Then
                    Me.GenerateKeyField = value
                    Me.RaisePropertyChanged("GenerateKey")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property LastAccess() As Date
            Get
                Return Me.LastAccessField
            End Get
            Set
                ' Tick-only comparison, as with the Entity dates.
                If (Me.LastAccessField.Equals(value) <> true) Then
                    Me.LastAccessField = value
                    Me.RaisePropertyChanged("LastAccess")
                End If
            End Set
        End Property
        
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
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Password() As String
            Get
                Return Me.PasswordField
            End Get
            Set
                ' Held and compared as a plain String. The event fires when a different instance
                ' is assigned, even if the text is the same.
                If (Object.ReferenceEquals(Me.PasswordField, value) <> true) Then
                    Me.PasswordField = value
                    Me.RaisePropertyChanged("Password")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Seller() As Taltelor.Validate.svcAutheticationRef.Seller
            Get
                Return Me.SellerField
            End Get
            Set
                ' Reference identity. Assigning a Seller here does not set that Seller's User.
                If (Object.ReferenceEquals(Me.SellerField, value) <> true) Then
                    Me.SellerField = value
                    Me.RaisePropertyChanged("Seller")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property UserName() As String
            Get
                Return Me.UserNameField
            End Get
            Set
                ' Same identity rule. UserName and Name are stored independently.
                If (Object.ReferenceEquals(Me.UserNameField, value) <> true) Then
                    Me.UserNameField = value
                    Me.RaisePropertyChanged("UserName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property UserType() As Taltelor.Validate.svcAutheticationRef.UserType
            Get
                Return Me.UserTypeField
            End Get
            Set
                ' Replacing the UserType reference fires "UserType". Changing the held UserType's
                ' own members does not.
                If (Object.ReferenceEquals(Me.UserTypeField, value) <> true) Then
                    Me.UserTypeField = value
                    Me.RaisePropertyChanged("UserType")
                End If
            End Set
        End Property
    End Class
End Namespace
