' Defines four serializable data records that carry ticket print details, ticket counts, warehouse
' counts and per-seller sale totals across a data contract service boundary. Each class keeps its
' values in private fields and exposes them through properties marked as data members, so the data
' contract serializer reads and writes them through the property accessors, and a client can bind
' to them. Every data-member setter compares the incoming value with the stored one; only when
' they differ does it store the value and call RaisePropertyChanged with the property's own name.
' Members received from the service that a class does not define are kept in ExtensionData, so
' they can be written back out. The classes share no state and need no particular call order.
Imports System
Imports System.Runtime.Serialization

Namespace svcTicketRef
    
    ''' <summary>
    ''' Contract name and namespace must match what the service sends, or incoming elements will not
    ''' be matched to this type. TicketPrint's contract namespace differs from the one shared by the
    ''' other three classes, so copying the attribute from a neighbour would break it. The debugger
    ''' steps over every member of the class instead of into it, so breakpoints placed inside these
    ''' accessors are not hit by stepping.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="TicketPrint", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model.View")>  _
    Public Class TicketPrint
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Runtime serialization enabled by the Serializable attribute skips this field. Unknown
        ''' members therefore survive a data contract round trip but are dropped from a binary one.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' If a serialized stream lacks this field, runtime deserialization leaves it at its
        ''' default instead of failing. For every String field in these classes that default is
        ''' Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ActivityNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AttrFeaturedField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AttrNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AttrRatingField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AttrTitleField As String
        
        ''' <summary>
        ''' Holds the bytes exactly as received. The property returns and stores this same array
        ''' without copying it. Changing the array's contents through a reference obtained from the
        ''' getter therefore alters this object and raises no PropertyChanged.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CodeImageField() As Byte
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CodeImage2Field() As Byte
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CredentialCodeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CredentialModelNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CredentialRowField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CredentialSectionField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CredentialSitField As String
        
        ''' <summary>
        ''' A missing value stays at Date.MinValue, because Date is a value type and has no Nothing
        ''' state. Code reading it cannot tell "not sent" from a real minimum date.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private EndDateField As Date
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private HallAddressField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private HallNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private StartDateField As Date
        
        ''' <summary>
        ''' Defaults to 0 when absent, which looks the same as a genuine zero.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TicketLotField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TicketNumberField As String
        
        ''' <summary>
        ''' Long, like every field here ending in UID. A missing value reads as 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TicketSaleUIDField As Long
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TicketStatusUIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TicketTypeNameField As String
        
        ''' <summary>
        ''' Decimal keeps its scale as received. Scale matters for how the value formats, as the
        ''' TicketTypeValue setter shows.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TicketTypeValueField As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TicketUIDField As Long
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TicketValueField As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private WarehouseNameField As String
        
        ''' <summary>
        ''' Hidden from property grids. During reading, the data contract serializer puts into this
        ''' property any members the contract does not declare, and it writes them back on
        ''' serialization. That lets an older client pass newer data through unchanged. Unlike the
        ''' data-member setters, this setter does no comparison and raises no change notification.
        ''' It is Overridable, so a derived class may redirect where the data is kept.
        ''' </summary>
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Overridable Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject  _
                Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' With no Name given, the element name on the wire is the property name itself. With no
        ''' Order given, the serializer sorts members alphabetically, which is the order the
        ''' properties already follow. Renaming a property therefore changes both its element name
        ''' and its position, and the service's data would no longer fill it. IsRequired is left
        ''' false, so a missing element simply leaves the field at its default.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ActivityName() As String
            Get
                Return Me.ActivityNameField
            End Get
            Set
                ' For strings this is an identity test, not a text comparison. Example: the field
                ' holds "A", and a different String instance also containing "A" is assigned;
                ' ReferenceEquals is False, so the field is replaced and PropertyChanged fires
                ' even though the text is unchanged. Assigning Nothing when the field is already
                ' Nothing gives True, and nothing happens.
                If (Object.ReferenceEquals(Me.ActivityNameField, value) <> true) Then
                    Me.ActivityNameField = value
                    Me.RaisePropertyChanged("ActivityName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AttrFeatured() As String
            Get
                Return Me.AttrFeaturedField
            End Get
            Set
                ' Same identity check as ActivityName. Handlers may see a notification whose old
                ' and new text are equal.
                If (Object.ReferenceEquals(Me.AttrFeaturedField, value) <> true) Then
                    Me.AttrFeaturedField = value
                    Me.RaisePropertyChanged("AttrFeatured")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AttrName() As String
            Get
                Return Me.AttrNameField
            End Get
            Set
                ' An empty string and Nothing are different references. Switching between them
                ' always raises PropertyChanged.
                If (Object.ReferenceEquals(Me.AttrNameField, value) <> true) Then
                    Me.AttrNameField = value
                    Me.RaisePropertyChanged("AttrName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AttrRating() As String
            Get
                Return Me.AttrRatingField
            End Get
            Set
                ' AttrRating is kept as a String. The setter accepts any text, with no parsing or
                ' range check.
                If (Object.ReferenceEquals(Me.AttrRatingField, value) <> true) Then
                    Me.AttrRatingField = value
                    Me.RaisePropertyChanged("AttrRating")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AttrTitle() As String
            Get
                Return Me.AttrTitleField
            End Get
            Set
                ' No trimming or validation happens here. Whatever the caller or the serializer
                ' supplies is stored as is.
                If (Object.ReferenceEquals(Me.AttrTitleField, value) <> true) Then
                    Me.AttrTitleField = value
                    Me.RaisePropertyChanged("AttrTitle")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' During deserialization the serializer fills this property through its setter, so the
        ''' array it builds becomes the stored one directly.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CodeImage() As Byte()
            Get
                Return Me.CodeImageField
            End Get
            Set
                ' A newly built array with byte-for-byte identical contents is still a different
                ' reference. It replaces the stored array and raises PropertyChanged; contents are
                ' never compared.
                If (Object.ReferenceEquals(Me.CodeImageField, value) <> true) Then
                    Me.CodeImageField = value
                    Me.RaisePropertyChanged("CodeImage")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CodeImage2() As Byte()
            Get
                Return Me.CodeImage2Field
            End Get
            Set
                ' CodeImage2 is independent of CodeImage. Setting one never touches or notifies
                ' for the other.
                If (Object.ReferenceEquals(Me.CodeImage2Field, value) <> true) Then
                    Me.CodeImage2Field = value
                    Me.RaisePropertyChanged("CodeImage2")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CredentialCode() As String
            Get
                Return Me.CredentialCodeField
            End Get
            Set
                ' Notification uses the literal "CredentialCode". If the property is renamed
                ' without changing this string, bound clients stop receiving updates for it.
                If (Object.ReferenceEquals(Me.CredentialCodeField, value) <> true) Then
                    Me.CredentialCodeField = value
                    Me.RaisePropertyChanged("CredentialCode")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CredentialModelName() As String
            Get
                Return Me.CredentialModelNameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CredentialModelNameField, value) <> true) Then
                    Me.CredentialModelNameField = value
                    Me.RaisePropertyChanged("CredentialModelName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CredentialRow() As String
            Get
                Return Me.CredentialRowField
            End Get
            Set
                ' CredentialRow and CredentialSection are plain strings. The setters do not check
                ' them against each other.
                If (Object.ReferenceEquals(Me.CredentialRowField, value) <> true) Then
                    Me.CredentialRowField = value
                    Me.RaisePropertyChanged("CredentialRow")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CredentialSection() As String
            Get
                Return Me.CredentialSectionField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CredentialSectionField, value) <> true) Then
                    Me.CredentialSectionField = value
                    Me.RaisePropertyChanged("CredentialSection")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CredentialSit() As String
            Get
                Return Me.CredentialSitField
            End Get
            Set
                ' CredentialSit follows the same identity-based rule as the other String setters.
                If (Object.ReferenceEquals(Me.CredentialSitField, value) <> true) Then
                    Me.CredentialSitField = value
                    Me.RaisePropertyChanged("CredentialSit")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property EndDate() As Date
            Get
                Return Me.EndDateField
            End Get
            Set
                ' Date equality compares only the tick count and ignores Kind. Example: the field
                ' holds a local time; the same instant's tick value is assigned with Kind Utc.
                ' Equals is True, so no event fires and the old Kind stays in the field.
                If (Me.EndDateField.Equals(value) <> true) Then
                    Me.EndDateField = value
                    Me.RaisePropertyChanged("EndDate")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property HallAddress() As String
            Get
                Return Me.HallAddressField
            End Get
            Set
                ' HallAddress and HallName are separate members. Setting one raises notification
                ' for that name only.
                If (Object.ReferenceEquals(Me.HallAddressField, value) <> true) Then
                    Me.HallAddressField = value
                    Me.RaisePropertyChanged("HallAddress")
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
        Public Property StartDate() As Date
            Get
                Return Me.StartDateField
            End Get
            Set
                ' StartDate and EndDate are stored independently. Nothing in this class requires
                ' StartDate to come before EndDate.
                If (Me.StartDateField.Equals(value) <> true) Then
                    Me.StartDateField = value
                    Me.RaisePropertyChanged("StartDate")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TicketLot() As Integer
            Get
                Return Me.TicketLotField
            End Get
            Set
                ' Value comparison for Integer. Example: the lot is 5 and 5 is assigned; Equals is
                ' True, so no field write and no event. Assigning 6 stores it and raises
                ' "TicketLot".
                If (Me.TicketLotField.Equals(value) <> true) Then
                    Me.TicketLotField = value
                    Me.RaisePropertyChanged("TicketLot")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TicketNumber() As String
            Get
                Return Me.TicketNumberField
            End Get
            Set
                ' TicketNumber is a String, so leading zeros and any formatting are kept exactly
                ' as given.
                If (Object.ReferenceEquals(Me.TicketNumberField, value) <> true) Then
                    Me.TicketNumberField = value
                    Me.RaisePropertyChanged("TicketNumber")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TicketSaleUID() As Long
            Get
                Return Me.TicketSaleUIDField
            End Get
            Set
                ' Long equality compares values. Assigning the current identifier again is a
                ' no-op.
                If (Me.TicketSaleUIDField.Equals(value) <> true) Then
                    Me.TicketSaleUIDField = value
                    Me.RaisePropertyChanged("TicketSaleUID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TicketStatusUID() As Integer
            Get
                Return Me.TicketStatusUIDField
            End Get
            Set
                ' TicketStatusUID is an Integer, unlike the Long identifiers. A value outside
                ' Integer range cannot be held here.
                If (Me.TicketStatusUIDField.Equals(value) <> true) Then
                    Me.TicketStatusUIDField = value
                    Me.RaisePropertyChanged("TicketStatusUID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TicketTypeName() As String
            Get
                Return Me.TicketTypeNameField
            End Get
            Set
                ' TicketTypeName notifies only when the reference changes, as the other String
                ' setters do.
                If (Object.ReferenceEquals(Me.TicketTypeNameField, value) <> true) Then
                    Me.TicketTypeNameField = value
                    Me.RaisePropertyChanged("TicketTypeName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TicketTypeValue() As Decimal
            Get
                Return Me.TicketTypeValueField
            End Get
            Set
                ' Decimal equality ignores scale. Example: the field holds 2.5 and 2.50 is
                ' assigned; Equals is True, so the field keeps 2.5 with its one decimal place, and
                ' formatting still shows "2.5", not "2.50".
                If (Me.TicketTypeValueField.Equals(value) <> true) Then
                    Me.TicketTypeValueField = value
                    Me.RaisePropertyChanged("TicketTypeValue")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TicketUID() As Long
            Get
                Return Me.TicketUIDField
            End Get
            Set
                ' TicketUID and TicketSaleUID are separate Long members. Neither setter reads or
                ' adjusts the other.
                If (Me.TicketUIDField.Equals(value) <> true) Then
                    Me.TicketUIDField = value
                    Me.RaisePropertyChanged("TicketUID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TicketValue() As Decimal
            Get
                Return Me.TicketValueField
            End Get
            Set
                ' TicketValue and TicketTypeValue are stored separately. No setter copies or
                ' derives one from the other.
                If (Me.TicketValueField.Equals(value) <> true) Then
                    Me.TicketValueField = value
                    Me.RaisePropertyChanged("TicketValue")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property WarehouseName() As String
            Get
                Return Me.WarehouseNameField
            End Get
            Set
                ' WarehouseName follows the same identity rule, so assigning Nothing over a name
                ' raises PropertyChanged.
                If (Object.ReferenceEquals(Me.WarehouseNameField, value) <> true) Then
                    Me.WarehouseNameField = value
                    Me.RaisePropertyChanged("WarehouseName")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Part of INotifyPropertyChanged. Binding clients attach handlers here to learn which
        ''' property changed.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Every data-member setter funnels through here after storing its value, so handlers read
        ''' the new value. RaiseEvent does nothing when no handler is attached. A freshly
        ''' deserialized object therefore raises nothing while the serializer fills it. Handlers run
        ''' synchronously on the thread that called the setter. Protected access lets a derived
        ''' class raise notifications for its own properties.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Shares its contract namespace with WarehouseCount and TicketSaleSeller. Like TicketPrint, it
    ''' keeps unknown members and notifies on change.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="TicketCount", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model.Report")>  _
    Public Class TicketCount
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Each class keeps its own extension data. Unknown members read into one instance are
        ''' never shared with another.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CredentialModelNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CredentialModelUIDField As Long
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PrintedQuantityField As Integer
        
        ''' <summary>
        ''' PrintedQuantity, SalledQuantity and TicketQuantity are independent Integers. No relation
        ''' between them is enforced anywhere in this class.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SalledQuantityField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TicketQuantityField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TicketTypeNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TicketTypeUIDField As Long
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TicketValueField As Decimal
        
        ''' <summary>
        ''' Same pass-through role as TicketPrint.ExtensionData, but kept separately for this
        ''' contract.
        ''' </summary>
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Overridable Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject  _
                Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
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
                ' A Long value check. Reassigning the current identifier raises nothing.
                If (Me.CredentialModelUIDField.Equals(value) <> true) Then
                    Me.CredentialModelUIDField = value
                    Me.RaisePropertyChanged("CredentialModelUID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PrintedQuantity() As Integer
            Get
                Return Me.PrintedQuantityField
            End Get
            Set
                If (Me.PrintedQuantityField.Equals(value) <> true) Then
                    Me.PrintedQuantityField = value
                    Me.RaisePropertyChanged("PrintedQuantity")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property SalledQuantity() As Integer
            Get
                Return Me.SalledQuantityField
            End Get
            Set
                ' Any Integer is accepted, including negatives. The setter only compares and
                ' stores.
                If (Me.SalledQuantityField.Equals(value) <> true) Then
                    Me.SalledQuantityField = value
                    Me.RaisePropertyChanged("SalledQuantity")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TicketQuantity() As Integer
            Get
                Return Me.TicketQuantityField
            End Get
            Set
                ' Only a changed value raises "TicketQuantity". Repeated assignment of the same
                ' count is silent.
                If (Me.TicketQuantityField.Equals(value) <> true) Then
                    Me.TicketQuantityField = value
                    Me.RaisePropertyChanged("TicketQuantity")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TicketTypeName() As String
            Get
                Return Me.TicketTypeNameField
            End Get
            Set
                ' The String identity check means re-sending equal text as a new instance still
                ' notifies bound clients.
                If (Object.ReferenceEquals(Me.TicketTypeNameField, value) <> true) Then
                    Me.TicketTypeNameField = value
                    Me.RaisePropertyChanged("TicketTypeName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TicketTypeUID() As Long
            Get
                Return Me.TicketTypeUIDField
            End Get
            Set
                ' TicketTypeUID and TicketTypeName are not tied together here. Changing one leaves
                ' the other as it was.
                If (Me.TicketTypeUIDField.Equals(value) <> true) Then
                    Me.TicketTypeUIDField = value
                    Me.RaisePropertyChanged("TicketTypeUID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TicketValue() As Decimal
            Get
                Return Me.TicketValueField
            End Get
            Set
                ' Decimal equality ignores scale, so a value differing only in trailing zeros is
                ' treated as no change.
                If (Me.TicketValueField.Equals(value) <> true) Then
                    Me.TicketValueField = value
                    Me.RaisePropertyChanged("TicketValue")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' This class has its own copy of the helper and event. Handlers on a TicketPrint never see
        ''' TicketCount changes.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Carries one warehouse row with identifiers, names, a date and numeric totals. It follows the
    ''' same setter and notification pattern as the other classes.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="WarehouseCount", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model.Report")>  _
    Public Class WarehouseCount
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' CalendarUID defaults to 0 when the element is absent.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CalendarUIDField As Long
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CredentialModelNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private HallNameField As String
        
        ''' <summary>
        ''' Quantity and Value are both stored as received. No setter computes one from the other or
        ''' from TicketValue.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private QuantityField As Integer
        
        ''' <summary>
        ''' As in TicketPrint, an absent StartDate stays at Date.MinValue.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private StartDateField As Date
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TicketTypeNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TicketTypeUIDField As Long
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TicketValueField As Decimal
        
        ''' <summary>
        ''' Backs the property named Value. That name collides, ignoring case, with the setter's
        ''' implicit parameter.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ValueField As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private WarehouseNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private WarehouseUIDField As Long
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Overridable Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject  _
                Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                ' Returns whatever unknown members were captured on the last read, or Nothing if
                ' none were.
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CalendarUID() As Long
            Get
                Return Me.CalendarUIDField
            End Get
            Set
                ' Value check on Long. Only a different identifier stores and notifies.
                If (Me.CalendarUIDField.Equals(value) <> true) Then
                    Me.CalendarUIDField = value
                    Me.RaisePropertyChanged("CalendarUID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CredentialModelName() As String
            Get
                Return Me.CredentialModelNameField
            End Get
            Set
                ' Identity comparison on String, as in the other classes.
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
                ' HallName here is unrelated to TicketPrint.HallName. Each instance keeps its own
                ' field.
                If (Object.ReferenceEquals(Me.HallNameField, value) <> true) Then
                    Me.HallNameField = value
                    Me.RaisePropertyChanged("HallName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Quantity() As Integer
            Get
                Return Me.QuantityField
            End Get
            Set
                ' Example: the quantity is 0 and 3 is assigned; Equals is False, so 3 is stored
                ' and "Quantity" is raised.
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
                ' Tick-only Date comparison applies here too, so a change of Kind alone is
                ' ignored.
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
                ' TicketTypeName notifies on any new reference, even one with the same text.
                If (Object.ReferenceEquals(Me.TicketTypeNameField, value) <> true) Then
                    Me.TicketTypeNameField = value
                    Me.RaisePropertyChanged("TicketTypeName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TicketTypeUID() As Long
            Get
                Return Me.TicketTypeUIDField
            End Get
            Set
                ' Reassigning the current type identifier is a no-op.
                If (Me.TicketTypeUIDField.Equals(value) <> true) Then
                    Me.TicketTypeUIDField = value
                    Me.RaisePropertyChanged("TicketTypeUID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TicketValue() As Decimal
            Get
                Return Me.TicketValueField
            End Get
            Set
                ' As with the other Decimal members, the stored value keeps the scale of the first
                ' differing assignment.
                If (Me.TicketValueField.Equals(value) <> true) Then
                    Me.TicketValueField = value
                    Me.RaisePropertyChanged("TicketValue")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' VB names are case-insensitive, so inside this property the word Value could mean either
        ''' the property or the setter's parameter.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Value() As Decimal
            Get
                Return Me.ValueField
            End Get
            Set
                ' Here value is the setter's implicit parameter, not the property, because the
                ' local parameter wins name lookup inside the Set block. Writing Me.Value instead
                ' would call the getter.
                If (Me.ValueField.Equals(value) <> true) Then
                    Me.ValueField = value
                    Me.RaisePropertyChanged("Value")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property WarehouseName() As String
            Get
                Return Me.WarehouseNameField
            End Get
            Set
                ' Assigning Nothing over a warehouse name counts as a change and is announced.
                If (Object.ReferenceEquals(Me.WarehouseNameField, value) <> true) Then
                    Me.WarehouseNameField = value
                    Me.RaisePropertyChanged("WarehouseName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property WarehouseUID() As Long
            Get
                Return Me.WarehouseUIDField
            End Get
            Set
                ' WarehouseUID and WarehouseName are stored separately. Neither setter checks that
                ' they agree.
                If (Me.WarehouseUIDField.Equals(value) <> true) Then
                    Me.WarehouseUIDField = value
                    Me.RaisePropertyChanged("WarehouseUID")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Synchronous and no-op without handlers, the same as in the other classes.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Holds one seller's totals for a ticket type. Its properties carry names and identifiers for
    ''' both the seller and the credential model.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="TicketSaleSeller", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model.Report")>  _
    Public Class TicketSaleSeller
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Left out of binary serialization, the same as the other classes' extension data.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CredentialModelNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CredentialModelUIDField As Long
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SellerNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SellerUIDField As Long
        
        ''' <summary>
        ''' Backs the TicketCount property. It is unrelated to the TicketCount class defined above.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TicketCountField As Integer
        
        ''' <summary>
        ''' TicketSumValue is held as received. Nothing here derives it from TicketCount and
        ''' TicketValue, so the three can disagree.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TicketSumValueField As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TicketTypeNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TicketTypeUIDField As Long
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TicketValueField As Decimal
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Overridable Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject  _
                Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                ' A plain store with no change check.
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CredentialModelName() As String
            Get
                Return Me.CredentialModelNameField
            End Get
            Set
                ' Identity check on String. Equal text held in a new instance still raises
                ' PropertyChanged.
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
                ' Only a different Long stores and notifies.
                If (Me.CredentialModelUIDField.Equals(value) <> true) Then
                    Me.CredentialModelUIDField = value
                    Me.RaisePropertyChanged("CredentialModelUID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property SellerName() As String
            Get
                Return Me.SellerNameField
            End Get
            Set
                ' SellerName and SellerUID are stored separately and never cross-checked.
                If (Object.ReferenceEquals(Me.SellerNameField, value) <> true) Then
                    Me.SellerNameField = value
                    Me.RaisePropertyChanged("SellerName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property SellerUID() As Long
            Get
                Return Me.SellerUIDField
            End Get
            Set
                ' Reassigning the same seller identifier raises nothing.
                If (Me.SellerUIDField.Equals(value) <> true) Then
                    Me.SellerUIDField = value
                    Me.RaisePropertyChanged("SellerUID")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Inside this class, the bare name TicketCount resolves to this property rather than to
        ''' the TicketCount class. Code added here that needs the class must qualify it with its
        ''' namespace.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TicketCount() As Integer
            Get
                Return Me.TicketCountField
            End Get
            Set
                ' Example: the count is 2 and 2 is assigned again; Equals is True, so nothing is
                ' stored or raised.
                If (Me.TicketCountField.Equals(value) <> true) Then
                    Me.TicketCountField = value
                    Me.RaisePropertyChanged("TicketCount")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TicketSumValue() As Decimal
            Get
                Return Me.TicketSumValueField
            End Get
            Set
                ' Decimal equality here is the same scale-ignoring comparison used by TicketValue.
                If (Me.TicketSumValueField.Equals(value) <> true) Then
                    Me.TicketSumValueField = value
                    Me.RaisePropertyChanged("TicketSumValue")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TicketTypeName() As String
            Get
                Return Me.TicketTypeNameField
            End Get
            Set
                ' Same identity rule as the other TicketTypeName setters.
                If (Object.ReferenceEquals(Me.TicketTypeNameField, value) <> true) Then
                    Me.TicketTypeNameField = value
                    Me.RaisePropertyChanged("TicketTypeName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TicketTypeUID() As Long
            Get
                Return Me.TicketTypeUIDField
            End Get
            Set
                ' TicketTypeUID changes notify under their own name only.
                If (Me.TicketTypeUIDField.Equals(value) <> true) Then
                    Me.TicketTypeUIDField = value
                    Me.RaisePropertyChanged("TicketTypeUID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TicketValue() As Decimal
            Get
                Return Me.TicketValueField
            End Get
            Set
                ' TicketValue is independent of TicketSumValue. Setting it does not update the
                ' sum.
                If (Me.TicketValueField.Equals(value) <> true) Then
                    Me.TicketValueField = value
                    Me.RaisePropertyChanged("TicketValue")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' The last copy of the helper. The string passed in must match the property name exactly
        ''' for bound clients to pick up the change.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
