' Declares the data contract classes the DataContractSerializer reads and writes. Entity holds the
' identity and audit members that Activity and User inherit. Each DataMember property stores into
' a private backing field; when the new value differs, it raises PropertyChanged through Entity's
' RaisePropertyChanged, so bound views update only on a real change. Reference-typed members are
' compared with ReferenceEquals and value-typed ones with Equals. The DataContract names and
' namespaces fix the wire names, and ExtensionData keeps members this client does not declare so
' they survive a round trip.
Option Strict On
Option Explicit On

Imports System.Runtime.Serialization

Namespace svcActivityRef
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Activity", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model"),  _
     System.SerializableAttribute()>  _
    Partial Public Class Activity
        Inherits Taltelor.Validate.svcActivityRef.Entity
        
        ''' <summary>
        ''' Activity inherits UID, Inactive and the audit members from Entity, and uses the same
        ''' Taltelor.Model contract namespace. OptionalField on each backing field lets formatters
        ''' that honour SerializableAttribute read a stream lacking that field, leaving the default
        ''' value in place.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClientField As Taltelor.Validate.svcActivityRef.Client
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescriptionField As String
        
        ''' <summary>
        ''' Activity.Name and User.Name are separate members in separate classes; setting one never
        ''' affects or notifies the other.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ProductorUserField As Taltelor.Validate.svcActivityRef.User
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private RatingField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ReleaseField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private StatusField As Taltelor.Validate.svcActivityRef.SimpleTypesActivityStatus
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TypeField As Taltelor.Validate.svcActivityRef.ActivityType
        
        ''' <summary>
        ''' UseEcommerceField starts at False, so a first assignment of False on a new object raises
        ''' no event.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UseEcommerceField As Boolean
        
        '''<summary>
        '''Client
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Client() As Taltelor.Validate.svcActivityRef.Client
            Get
                ' Getters return the backing field as it stands, with no loading or checks, so an
                ' unset reference member reads as Nothing.
                Return Me.ClientField
            End Get
            Set
                ' A different Client instance with identical contents counts as a change and
                ' raises the event. Assigning the same instance again does not.
                If (Object.ReferenceEquals(Me.ClientField, value) <> true) Then
                    Me.ClientField = value
                    Me.RaisePropertyChanged("Client")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Description
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Description() As String
            Get
                Return Me.DescriptionField
            End Get
            Set
                ' Strings are compared by reference, so assigning an equal string held in another
                ' instance still raises PropertyChanged. Only the same instance, or Nothing over
                ' Nothing, is silent.
                If (Object.ReferenceEquals(Me.DescriptionField, value) <> true) Then
                    Me.DescriptionField = value
                    Me.RaisePropertyChanged("Description")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Name
        '''</summary>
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
        
        '''<summary>
        '''ProductorUser
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ProductorUser() As Taltelor.Validate.svcActivityRef.User
            Get
                Return Me.ProductorUserField
            End Get
            Set
                ' ProductorUser is typed as the User class declared below, so its full User
                ' contract is written here, including the Entity members User inherits.
                If (Object.ReferenceEquals(Me.ProductorUserField, value) <> true) Then
                    Me.ProductorUserField = value
                    Me.RaisePropertyChanged("ProductorUser")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Rating
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Rating() As String
            Get
                Return Me.RatingField
            End Get
            Set
                If (Object.ReferenceEquals(Me.RatingField, value) <> true) Then
                    Me.RatingField = value
                    Me.RaisePropertyChanged("Rating")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Release
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Release() As String
            Get
                Return Me.ReleaseField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ReleaseField, value) <> true) Then
                    Me.ReleaseField = value
                    Me.RaisePropertyChanged("Release")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Status
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Status() As Taltelor.Validate.svcActivityRef.SimpleTypesActivityStatus
            Get
                Return Me.StatusField
            End Get
            Set
                ' Status is compared by value with Equals, so assigning the current status again
                ' raises nothing.
                If (Me.StatusField.Equals(value) <> true) Then
                    Me.StatusField = value
                    Me.RaisePropertyChanged("Status")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Type
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Type() As Taltelor.Validate.svcActivityRef.ActivityType
            Get
                Return Me.TypeField
            End Get
            Set
                ' ActivityType appears in Entity's known types and is compared by reference, like
                ' the other entity-typed members.
                If (Object.ReferenceEquals(Me.TypeField, value) <> true) Then
                    Me.TypeField = value
                    Me.RaisePropertyChanged("Type")
                End If
            End Set
        End Property
        
        '''<summary>
        '''UseEcommerce
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property UseEcommerce() As Boolean
            Get
                Return Me.UseEcommerceField
            End Get
            Set
                ' Example: on a new object, setting True raises PropertyChanged once, and setting
                ' True again raises nothing.
                If (Me.UseEcommerceField.Equals(value) <> true) Then
                    Me.UseEcommerceField = value
                    Me.RaisePropertyChanged("UseEcommerce")
                End If
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Pai de todas as entidades, fornecendo a identidade
    '''</summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Entity", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model"),  _
     System.SerializableAttribute(),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(Taltelor.Validate.svcActivityRef.User)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(Taltelor.Validate.svcActivityRef.CashRegister)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(Taltelor.Validate.svcActivityRef.Warehouse)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(Taltelor.Validate.svcActivityRef.Seller)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(Taltelor.Validate.svcActivityRef.UserType)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(Taltelor.Validate.svcActivityRef.Client)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(Taltelor.Validate.svcActivityRef.Activity)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(Taltelor.Validate.svcActivityRef.ActivityType))>  _
    Partial Public Class Entity
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Entity's KnownType list names eight classes the serializer will accept where an
        ''' Entity-typed value is expected, so a member declared as a base type can carry one of
        ''' them. The extension field is NonSerialized, so SerializableAttribute formatters skip it,
        ''' while the DataContractSerializer fills it through IExtensibleDataObject.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private InactiveField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private InsertDateField As Date
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private InsertUserField As Taltelor.Validate.svcActivityRef.User
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UIDField As Long
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UpdateDateField As Date
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UpdateUserField As Taltelor.Validate.svcActivityRef.User
        
        ''' <summary>
        ''' Raised only through RaisePropertyChanged, which the setters call with the property name
        ''' as a literal string. Renaming a property without changing that string leaves bindings
        ''' listening on the old name.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                ' Unlike the data members, this setter raises no event. The serializer stores
                ' unknown incoming members here and writes them back out when the object is sent
                ' again.
                Me.extensionDataField = value
            End Set
        End Property
        
        '''<summary>
        '''Informa se a cedula está inativa ou não
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Inactive() As Boolean
            Get
                Return Me.InactiveField
            End Get
            Set
                ' Equals on the Boolean keeps a repeated assignment of the same flag from raising
                ' an event.
                If (Me.InactiveField.Equals(value) <> true) Then
                    Me.InactiveField = value
                    Me.RaisePropertyChanged("Inactive")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Data da inserção do registro
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property InsertDate() As Date
            Get
                Return Me.InsertDateField
            End Get
            Set
                ' Date.Equals compares tick counts, so two Dates with equal ticks but a different
                ' Kind count as equal and raise nothing.
                If (Me.InsertDateField.Equals(value) <> true) Then
                    Me.InsertDateField = value
                    Me.RaisePropertyChanged("InsertDate")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Usuário que inseriu o registro
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property InsertUser() As Taltelor.Validate.svcActivityRef.User
            Get
                Return Me.InsertUserField
            End Get
            Set
                ' InsertUser and UpdateUser are independent fields. Pointing both at one User
                ' instance is allowed, and each setter compares only against its own field.
                If (Object.ReferenceEquals(Me.InsertUserField, value) <> true) Then
                    Me.InsertUserField = value
                    Me.RaisePropertyChanged("InsertUser")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Identificação do registro
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property UID() As Long
            Get
                Return Me.UIDField
            End Get
            Set
                ' UID starts at 0, so setting 0 on a new object raises nothing, while setting 5
                ' raises one UID notification.
                If (Me.UIDField.Equals(value) <> true) Then
                    Me.UIDField = value
                    Me.RaisePropertyChanged("UID")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Data da última alteração do registro
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property UpdateDate() As Date
            Get
                Return Me.UpdateDateField
            End Get
            Set
                ' As with InsertDate, a value differing by a single tick counts as a change and
                ' raises UpdateDate.
                If (Me.UpdateDateField.Equals(value) <> true) Then
                    Me.UpdateDateField = value
                    Me.RaisePropertyChanged("UpdateDate")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Usuário que atualizou o registro
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property UpdateUser() As Taltelor.Validate.svcActivityRef.User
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
        ''' Protected so the Activity and User setters can raise Entity's event. With no handler
        ''' attached, RaiseEvent does nothing.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<summary>
    '''Representa um usuário dentro do sistema
    '''</summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="User", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model.Security"),  _
     System.SerializableAttribute()>  _
    Partial Public Class User
        Inherits Taltelor.Validate.svcActivityRef.Entity
        
        ''' <summary>
        ''' User's contract is named User in the Taltelor.Model.Security namespace, unlike the
        ''' Taltelor.Model namespace of Entity and Activity. The serializer matches incoming data on
        ''' both the name and the namespace.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AuthKeyField As System.Guid
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClientField As Taltelor.Validate.svcActivityRef.Client
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private EMailField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GenerateKeyField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private LastAccessField As Date
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PasswordField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SellerField As Taltelor.Validate.svcActivityRef.Seller
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UserNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UserTypeField As Taltelor.Validate.svcActivityRef.UserType
        
        '''<summary>
        '''Chave de autenticação do usuário
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AuthKey() As System.Guid
            Get
                Return Me.AuthKeyField
            End Get
            Set
                ' A Guid compares by value, so assigning an equal key again raises nothing, even
                ' if it comes from another variable.
                If (Me.AuthKeyField.Equals(value) <> true) Then
                    Me.AuthKeyField = value
                    Me.RaisePropertyChanged("AuthKey")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Cliente relacionado ao usuário
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Client() As Taltelor.Validate.svcActivityRef.Client
            Get
                Return Me.ClientField
            End Get
            Set
                ' User and Activity each declare their own Client member with its own backing
                ' field; setting one never touches the other.
                If (Object.ReferenceEquals(Me.ClientField, value) <> true) Then
                    Me.ClientField = value
                    Me.RaisePropertyChanged("Client")
                End If
            End Set
        End Property
        
        '''<summary>
        '''E-mail do usuários
        '''</summary>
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
        ''' Handled like the other Boolean members: PropertyChanged fires only when the flag flips,
        ''' for example from False to True.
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
        
        '''<summary>
        '''Data e hora do último acesso
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property LastAccess() As Date
            Get
                Return Me.LastAccessField
            End Get
            Set
                ' LastAccess follows the same tick comparison as the audit dates in Entity.
                If (Me.LastAccessField.Equals(value) <> true) Then
                    Me.LastAccessField = value
                    Me.RaisePropertyChanged("LastAccess")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Nome completo do usuário
        '''</summary>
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
        
        '''<summary>
        '''Senha do usuário
        '''</summary>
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
        
        '''<summary>
        '''Agenciador ou cliente corporativo relacionado ao usuário
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Seller() As Taltelor.Validate.svcActivityRef.Seller
            Get
                Return Me.SellerField
            End Get
            Set
                ' Seller is one of Entity's known types and is compared by reference, like Client
                ' and UserType.
                If (Object.ReferenceEquals(Me.SellerField, value) <> true) Then
                    Me.SellerField = value
                    Me.RaisePropertyChanged("Seller")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Nome de login do usuário
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property UserName() As String
            Get
                Return Me.UserNameField
            End Get
            Set
                ' UserName and Name are separate members with separate notifications; changing one
                ' never raises the other's name.
                If (Object.ReferenceEquals(Me.UserNameField, value) <> true) Then
                    Me.UserNameField = value
                    Me.RaisePropertyChanged("UserName")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Tipo de usuário
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property UserType() As Taltelor.Validate.svcActivityRef.UserType
            Get
                Return Me.UserTypeField
            End Get
            Set
                ' The same UserType instance assigned again is silent. A new instance with the
                ' same contents raises UserType.
                If (Object.ReferenceEquals(Me.UserTypeField, value) <> true) Then
                    Me.UserTypeField = value
                    Me.RaisePropertyChanged("UserType")
                End If
            End Set
        End Property
    End Class
End Namespace
