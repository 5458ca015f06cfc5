' Three serializable data contracts carry ticket records between this program and a remote
' service: TicketTotals, TicketPrintGroup and TicketInfo. Each class keeps one private backing
' field per member and exposes it through a property marked as a data member. Every effective
' change goes through the class's own RaisePropertyChanged, so bound views refresh. Setters raise
' the event only when the value differs: strings are compared by reference and value types through
' Equals. ExtensionData holds elements the serializer read but did not recognise, so a
' read-then-write round trip keeps them.
Option Strict On
Option Explicit On


Namespace svcTicketRef
    
    ''' <summary>
    ''' The contract name and namespace decide the XML element the serializer reads and writes, not
    ''' the VB class name. Renaming the class keeps the wire format, but changing either attribute
    ''' value breaks exchange with the peer. DebuggerStepThrough makes the debugger step over these
    ''' accessors.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="TicketTotals", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model.View"),  _
     System.SerializableAttribute()>  _
    Public Class TicketTotals
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' NonSerialized makes the field-based formatter enabled by SerializableAttribute skip this
        ''' field. The data contract serializer reaches it through the ExtensionData property
        ''' instead.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets the field-based formatter accept a stream that lacks this field. The
        ''' field then keeps its default, Nothing for strings and 0 for numbers.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ActivityNameField As String
        
        ''' <summary>
        ''' An absent or unset identifier reads as 0, which a consumer cannot tell apart from an
        ''' explicit 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ActivityUIDField As Long
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CalendarUIDField As Long
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CredentialModelNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private HallNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private QuantityField As Integer
        
        ''' <summary>
        ''' Until set or received, this holds the default Date value, midnight of 1 January year 1.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private StartDateField As Date
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TicketTypeMoveByNumberField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TicketTypeNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TicketTypeUIDField As Long
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TicketValueField As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ValueField As Decimal
        
        ''' <summary>
        ''' Handlers added with AddHandler are held in the implicit PropertyChangedEvent field,
        ''' which RaisePropertyChanged reads.
        ''' </summary>
        Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' The setter stores whatever object it is given and raises no PropertyChanged. The
        ''' serializer fills it while reading and writes its contents back out while writing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A DataMember without Name uses the property name as the element name, so renaming the
        ''' property changes the wire format. Without Order, members are written alphabetically.
        ''' Without IsRequired, a missing element leaves the field at its default instead of
        ''' failing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ActivityName() As String
            Get
                Return Me.ActivityNameField
            End Get
            Set
                ' This is a reference comparison. Assigning the same instance, or Nothing over
                ' Nothing, does nothing. A different string instance with identical text still
                ' replaces the field and raises the event; for example, "Hall" built at run time
                ' over a stored literal "Hall" fires a notification.
                If (Object.ReferenceEquals(Me.ActivityNameField, value) <> true) Then
                    Me.ActivityNameField = value
                    ' The event fires after the field is stored, so a handler that reads
                    ' ActivityName sees the new value.
                    Me.RaisePropertyChanged("ActivityName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ActivityUID() As Long
            Get
                Return Me.ActivityUIDField
            End Get
            Set
                ' Long.Equals compares values. Setting 42 while 42 is stored is a no-op; any other
                ' value, including 0, is stored and notified.
                If (Me.ActivityUIDField.Equals(value) <> true) Then
                    Me.ActivityUIDField = value
                    Me.RaisePropertyChanged("ActivityUID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CalendarUID() As Long
            Get
                Return Me.CalendarUIDField
            End Get
            Set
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
        Public Property Quantity() As Integer
            Get
                Return Me.QuantityField
            End Get
            Set
                ' There is no range check: zero and negative quantities are stored and notified
                ' like any other change.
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
                ' DateTime.Equals compares ticks and ignores Kind. Replacing a local value with a
                ' UTC value of the same ticks neither stores the new Kind nor raises the event.
                If (Me.StartDateField.Equals(value) <> true) Then
                    Me.StartDateField = value
                    Me.RaisePropertyChanged("StartDate")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TicketTypeMoveByNumber() As String
            Get
                Return Me.TicketTypeMoveByNumberField
            End Get
            Set
                If (Object.ReferenceEquals(Me.TicketTypeMoveByNumberField, value) <> true) Then
                    Me.TicketTypeMoveByNumberField = value
                    Me.RaisePropertyChanged("TicketTypeMoveByNumber")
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
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TicketTypeUID() As Long
            Get
                Return Me.TicketTypeUIDField
            End Get
            Set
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
                ' Decimal.Equals compares numeric value, not scale. With 10.5 stored, setting
                ' 10.50 counts as equal, so the field keeps 10.5 and no event is raised.
                If (Me.TicketValueField.Equals(value) <> true) Then
                    Me.TicketValueField = value
                    Me.RaisePropertyChanged("TicketValue")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Value() As Decimal
            Get
                Return Me.ValueField
            End Get
            Set
                ' Same value rule as TicketValue. The two amounts are compared and stored
                ' separately, so changing one never touches the other.
                If (Me.ValueField.Equals(value) <> true) Then
                    Me.ValueField = value
                    Me.RaisePropertyChanged("Value")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The delegate is copied to a local before the test. A handler removed on another thread
        ''' between the check and the call therefore cannot leave a null invocation. Handlers run
        ''' synchronously on the setter's thread, and an exception from one propagates out of the
        ''' setter after the field has already changed.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' This contract shares the namespace of TicketTotals and differs in element name, so the
    ''' serializer distinguishes the two only by that name.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="TicketPrintGroup", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model.View"),  _
     System.SerializableAttribute()>  _
    Public Class TicketPrintGroup
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CalendarUIDField As Long
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CredentialModelNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CredentialModelUIDField As Long
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private HallNameField As String
        
        ''' <summary>
        ''' An Integer with no validation. An absent element leaves it at 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private LotField As Integer
        
        ''' <summary>
        ''' Defaults to False when never set or missing from the stream.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PrintedField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private QuantityField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private StartDateField As Date
        
        ''' <summary>
        ''' When absent from the stream, this keeps the default value of SimpleTypesTicketStatus.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private StatusField As SimpleTypesTicketStatus
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TicketTypeNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TicketTypeUIDField As Long
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ValueField As Decimal
        
        Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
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
                ' A Long identifier with the same value-compare rule used throughout. It is stored
                ' and notified only when the number actually changes.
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
                ' CredentialModelUID and CredentialModelName are set independently, and nothing
                ' here keeps them consistent with each other.
                If (Me.CredentialModelUIDField.Equals(value) <> true) Then
                    Me.CredentialModelUIDField = value
                    Me.RaisePropertyChanged("CredentialModelUID")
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
                ' Setting Lot to its current value is a no-op. Any other Integer, including
                ' negatives, is stored and reported as "Lot".
                If (Me.LotField.Equals(value) <> true) Then
                    Me.LotField = value
                    Me.RaisePropertyChanged("Lot")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Printed() As Boolean
            Get
                Return Me.PrintedField
            End Get
            Set
                ' Boolean compare: setting True twice raises the event once, and flipping back to
                ' False raises it again.
                If (Me.PrintedField.Equals(value) <> true) Then
                    Me.PrintedField = value
                    Me.RaisePropertyChanged("Printed")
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
        Public Property Status() As SimpleTypesTicketStatus
            Get
                Return Me.StatusField
            End Get
            Set
                ' Status is compared with Equals against the stored value. Repeating the current
                ' status sends no notification.
                If (Me.StatusField.Equals(value) <> true) Then
                    Me.StatusField = value
                    Me.RaisePropertyChanged("Status")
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
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TicketTypeUID() As Long
            Get
                Return Me.TicketTypeUIDField
            End Get
            Set
                If (Me.TicketTypeUIDField.Equals(value) <> true) Then
                    Me.TicketTypeUIDField = value
                    Me.RaisePropertyChanged("TicketTypeUID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Value() As Decimal
            Get
                Return Me.ValueField
            End Get
            Set
                ' Decimal value compare applies here too: 0 and 0.00 are equal, so the stored
                ' scale survives such an assignment.
                If (Me.ValueField.Equals(value) <> true) Then
                    Me.ValueField = value
                    Me.RaisePropertyChanged("Value")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Each class has its own copy, raising events only for its own instance. A handler
        ''' attached to a TicketPrintGroup hears nothing from TicketInfo or TicketTotals objects.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' The third contract in the same namespace, read and written under the element name
    ''' TicketInfo.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="TicketInfo", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model.View"),  _
     System.SerializableAttribute()>  _
    Public Class TicketInfo
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Nothing until set or received; the class puts no format or length rule on the code.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CredentialCodeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CredentialModelNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private HallNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PaymentNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SellerNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private StartDateField As Date
        
        ''' <summary>
        ''' TicketNumber is an Integer while UID and TicketSaleUID are Long. Copying a Long into it
        ''' needs an explicit conversion under Option Strict.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TicketNumberField As Integer
        
        ''' <summary>
        ''' Defaults to the minimum Date when absent, like StartDate.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TicketSaleDateField As Date
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TicketSaleUIDField As Long
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TicketStatusField As SimpleTypesTicketStatus
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TicketTypeNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TicketValueField As Decimal
        
        ''' <summary>
        ''' An absent UID reads as 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UIDField As Long
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private WarehouseNameField As String
        
        Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CredentialCode() As String
            Get
                Return Me.CredentialCodeField
            End Get
            Set
                ' Reference comparison again: an equal but separately built code string still
                ' replaces the field and notifies.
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
        Public Property PaymentName() As String
            Get
                Return Me.PaymentNameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.PaymentNameField, value) <> true) Then
                    Me.PaymentNameField = value
                    Me.RaisePropertyChanged("PaymentName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property SellerName() As String
            Get
                Return Me.SellerNameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.SellerNameField, value) <> true) Then
                    Me.SellerNameField = value
                    Me.RaisePropertyChanged("SellerName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property StartDate() As Date
            Get
                Return Me.StartDateField
            End Get
            Set
                ' Only the tick count is compared, so a change that alters only the DateTimeKind
                ' is dropped.
                If (Me.StartDateField.Equals(value) <> true) Then
                    Me.StartDateField = value
                    Me.RaisePropertyChanged("StartDate")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TicketNumber() As Integer
            Get
                Return Me.TicketNumberField
            End Get
            Set
                ' Value compare: the event fires only when the number actually changes.
                If (Me.TicketNumberField.Equals(value) <> true) Then
                    Me.TicketNumberField = value
                    Me.RaisePropertyChanged("TicketNumber")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TicketSaleDate() As Date
            Get
                Return Me.TicketSaleDateField
            End Get
            Set
                ' StartDate and TicketSaleDate are stored separately, and nothing checks how they
                ' relate to each other.
                If (Me.TicketSaleDateField.Equals(value) <> true) Then
                    Me.TicketSaleDateField = value
                    Me.RaisePropertyChanged("TicketSaleDate")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TicketSaleUID() As Long
            Get
                Return Me.TicketSaleUIDField
            End Get
            Set
                If (Me.TicketSaleUIDField.Equals(value) <> true) Then
                    Me.TicketSaleUIDField = value
                    Me.RaisePropertyChanged("TicketSaleUID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TicketStatus() As SimpleTypesTicketStatus
            Get
                Return Me.TicketStatusField
            End Get
            Set
                ' Repeating the current status is a no-op; any different status is stored and
                ' reported as "TicketStatus".
                If (Me.TicketStatusField.Equals(value) <> true) Then
                    Me.TicketStatusField = value
                    Me.RaisePropertyChanged("TicketStatus")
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
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TicketValue() As Decimal
            Get
                Return Me.TicketValueField
            End Get
            Set
                ' Numeric compare: with 5 stored, setting 5.00 leaves 5 in place and raises
                ' nothing.
                If (Me.TicketValueField.Equals(value) <> true) Then
                    Me.TicketValueField = value
                    Me.RaisePropertyChanged("TicketValue")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property UID() As Long
            Get
                Return Me.UIDField
            End Get
            Set
                ' The Long identifier follows the same rule: equal numbers are ignored.
                If (Me.UIDField.Equals(value) <> true) Then
                    Me.UIDField = value
                    Me.RaisePropertyChanged("UID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property WarehouseName() As String
            Get
                Return Me.WarehouseNameField
            End Get
            Set
                ' The last string member. Assigning Nothing over a stored name clears it and
                ' notifies.
                If (Object.ReferenceEquals(Me.WarehouseNameField, value) <> true) Then
                    Me.WarehouseNameField = value
                    Me.RaisePropertyChanged("WarehouseName")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The property name is passed as a string literal from each setter. Renaming a property
        ''' without updating its literal sends a stale name to anything bound to it.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
