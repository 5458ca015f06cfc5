' Defines data-contract types that DataContractSerializer moves between this program and a remote
' ticket service, plus a WCF client that sends each service operation over a channel.
' TicketLayout, SeatingMapSector, TicketSaleItem and PaymentType keep their state in private
' fields and expose it through properties. Each setter stores a value only when it differs from
' the current one, then announces the change by property name so listeners can react. TicketClient
' uses one ClientBase channel for all of its calls: build it with an endpoint choice, call
' operations in any order, then close it. Each call waits for the reply or throws.
Option Strict On
Option Explicit On

Imports System

Namespace svcTicketRef
    
    ''' <summary>
    ''' Serialized contract for one ticket layout. Members inherited from Entity come first in the
    ''' serialized form; these follow in alphabetical order, because none sets an explicit Order.
    ''' The setters call the RaisePropertyChanged member that is inherited from Entity, since this
    ''' class declares no event of its own.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute(Name:="TicketLayout", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")>  _
    Public Class TicketLayout
        Inherits Entity
        
        ''' <summary>
        ''' OptionalField lets binary deserialization accept older streams that lack this field; it
        ''' is then left as Nothing. The same holds for every field below, where value-type fields
        ''' fall back to zero or False.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ActivityField As Activity
        
        ''' <summary>
        ''' The CodeImage2 fields form a second, separate set of code-image settings beside the
        ''' CodeImage fields below. Changing one set never touches the other.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CodeImage2ECCLevelField As SimpleTypesCodeImageECCLevels
        
        ''' <summary>
        ''' Plain Integer with no range rule here; an unset value is 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CodeImage2HeightField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CodeImage2RotateField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CodeImage2ScaleField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CodeImage2TypeField As SimpleTypesCodeImageTypes
        
        ''' <summary>
        ''' First set of code-image settings. Nothing here ties its five values together, so setting
        ''' the type leaves height, scale and rotation as they were.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CodeImageECCLevelField As SimpleTypesCodeImageECCLevels
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CodeImageHeightField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CodeImageRotateField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CodeImageScaleField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CodeImageTypeField As SimpleTypesCodeImageTypes
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescriptionField As String
        
        ''' <summary>
        ''' Raw bytes with no size limit on this side. Assignment stores the array reference, so
        ''' later writes into the caller's array also change what this object holds.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FileContentField() As Byte
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NameField As String
        
        ''' <summary>
        ''' Held by reference like FileContentField, and separate from it; nothing keeps the
        ''' thumbnail in step with the file content.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ThumbnailField() As Byte
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ThumbnailNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TicketLayoutTypeField As SimpleTypesTicketLayoutType
        
        ''' <summary>
        ''' DataMember sits on the property, not the field, so deserialization assigns through this
        ''' setter and its change check.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Activity() As Activity
            Get
                Return Me.ActivityField
            End Get
            Set
                ' Reference comparison: assigning the same Activity instance again is ignored,
                ' while a different instance with identical contents counts as a change and is
                ' announced. Assigning Nothing when the field already holds Nothing is also
                ' ignored.
                If (Object.ReferenceEquals(Me.ActivityField, value) <> true) Then
                    Me.ActivityField = value
                    Me.RaisePropertyChanged("Activity")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CodeImage2ECCLevel() As SimpleTypesCodeImageECCLevels
            Get
                Return Me.CodeImage2ECCLevelField
            End Get
            Set
                ' Enum values compare by value, so assigning the current level again is silent.
                ' Only a different level updates the field and announces CodeImage2ECCLevel.
                If (Me.CodeImage2ECCLevelField.Equals(value) <> true) Then
                    Me.CodeImage2ECCLevelField = value
                    Me.RaisePropertyChanged("CodeImage2ECCLevel")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CodeImage2Height() As Integer
            Get
                Return Me.CodeImage2HeightField
            End Get
            Set
                ' Worked case: with the field at 0, setting 120 stores it and announces
                ' CodeImage2Height, and setting 120 again is silent. No range check is made, so a
                ' negative height is stored as given.
                If (Me.CodeImage2HeightField.Equals(value) <> true) Then
                    Me.CodeImage2HeightField = value
                    Me.RaisePropertyChanged("CodeImage2Height")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CodeImage2Rotate() As Boolean
            Get
                Return Me.CodeImage2RotateField
            End Get
            Set
                ' Only a flip between True and False is stored and announced.
                If (Me.CodeImage2RotateField.Equals(value) <> true) Then
                    Me.CodeImage2RotateField = value
                    Me.RaisePropertyChanged("CodeImage2Rotate")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CodeImage2Scale() As Integer
            Get
                Return Me.CodeImage2ScaleField
            End Get
            Set
                ' Scale has no bounds here; 0 or negative values are kept as given.
                If (Me.CodeImage2ScaleField.Equals(value) <> true) Then
                    Me.CodeImage2ScaleField = value
                    Me.RaisePropertyChanged("CodeImage2Scale")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CodeImage2Type() As SimpleTypesCodeImageTypes
            Get
                Return Me.CodeImage2TypeField
            End Get
            Set
                ' Any value cast into the enum type is accepted, including numbers with no named
                ' member.
                If (Me.CodeImage2TypeField.Equals(value) <> true) Then
                    Me.CodeImage2TypeField = value
                    Me.RaisePropertyChanged("CodeImage2Type")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CodeImageECCLevel() As SimpleTypesCodeImageECCLevels
            Get
                Return Me.CodeImageECCLevelField
            End Get
            Set
                If (Me.CodeImageECCLevelField.Equals(value) <> true) Then
                    Me.CodeImageECCLevelField = value
                    Me.RaisePropertyChanged("CodeImageECCLevel")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CodeImageHeight() As Integer
            Get
                Return Me.CodeImageHeightField
            End Get
            Set
                ' Same value check as CodeImage2Height, but this is a separate field with a
                ' separate notification name, so listeners must watch both names.
                If (Me.CodeImageHeightField.Equals(value) <> true) Then
                    Me.CodeImageHeightField = value
                    Me.RaisePropertyChanged("CodeImageHeight")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CodeImageRotate() As Boolean
            Get
                Return Me.CodeImageRotateField
            End Get
            Set
                If (Me.CodeImageRotateField.Equals(value) <> true) Then
                    Me.CodeImageRotateField = value
                    Me.RaisePropertyChanged("CodeImageRotate")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CodeImageScale() As Integer
            Get
                Return Me.CodeImageScaleField
            End Get
            Set
                If (Me.CodeImageScaleField.Equals(value) <> true) Then
                    Me.CodeImageScaleField = value
                    Me.RaisePropertyChanged("CodeImageScale")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CodeImageType() As SimpleTypesCodeImageTypes
            Get
                Return Me.CodeImageTypeField
            End Get
            Set
                ' Changing CodeImageType leaves CodeImageECCLevel unchanged; any pairing of type
                ' and level is accepted here.
                If (Me.CodeImageTypeField.Equals(value) <> true) Then
                    Me.CodeImageTypeField = value
                    Me.RaisePropertyChanged("CodeImageType")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Description() As String
            Get
                Return Me.DescriptionField
            End Get
            Set
                ' Strings are compared by reference, not by text. If the field holds text read at
                ' run time and a separate String with the same characters is assigned, the field
                ' is replaced and Description is announced even though the text is the same.
                If (Object.ReferenceEquals(Me.DescriptionField, value) <> true) Then
                    Me.DescriptionField = value
                    Me.RaisePropertyChanged("Description")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property FileContent() As Byte()
            Get
                Return Me.FileContentField
            End Get
            Set
                ' Only a new array reference counts as a change. Editing bytes inside the array
                ' already stored raises no notice, so to reach listeners, new content must be
                ' assigned as a different array.
                If (Object.ReferenceEquals(Me.FileContentField, value) <> true) Then
                    Me.FileContentField = value
                    Me.RaisePropertyChanged("FileContent")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Name() As String
            Get
                Return Me.NameField
            End Get
            Set
                ' Same reference rule as Description. Switching between Nothing and any string is
                ' always announced, because the two references differ.
                If (Object.ReferenceEquals(Me.NameField, value) <> true) Then
                    Me.NameField = value
                    Me.RaisePropertyChanged("Name")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Thumbnail() As Byte()
            Get
                Return Me.ThumbnailField
            End Get
            Set
                ' Same reference-only check as FileContent; in-place edits to the array go
                ' unannounced.
                If (Object.ReferenceEquals(Me.ThumbnailField, value) <> true) Then
                    Me.ThumbnailField = value
                    Me.RaisePropertyChanged("Thumbnail")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ThumbnailName() As String
            Get
                Return Me.ThumbnailNameField
            End Get
            Set
                ' Nothing links this name to the Thumbnail bytes; either can change without the
                ' other.
                If (Object.ReferenceEquals(Me.ThumbnailNameField, value) <> true) Then
                    Me.ThumbnailNameField = value
                    Me.RaisePropertyChanged("ThumbnailName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TicketLayoutType() As SimpleTypesTicketLayoutType
            Get
                Return Me.TicketLayoutTypeField
            End Get
            Set
                ' Layout kind compared by value; an undefined numeric value cast into the enum is
                ' stored as is.
                If (Me.TicketLayoutTypeField.Equals(value) <> true) Then
                    Me.TicketLayoutTypeField = value
                    Me.RaisePropertyChanged("TicketLayoutType")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Links one seating map, one sector and one credential model as plain object references. Each
    ''' may be Nothing, and no rule here ties the three together. Unlike TicketLayout, it declares
    ''' its own PropertyChanged event.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute(Name:="SeatingMapSector", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")>  _
    Public Class SeatingMapSector
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' NonSerialized makes binary serialization skip this field. DataContractSerializer fills
        ''' it with any elements the local contract does not know, so they survive a round trip back
        ''' to the service.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CredentialModelField As CredentialModel
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SeatingMapField As SeatingMap
        
        ''' <summary>
        ''' An optional reference; a reply without it leaves the field Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SectorField As Sector
        
        ''' <summary>
        ''' Browsable(False) keeps this out of property grids. Unlike the data properties, its
        ''' setter assigns without comparing the value or raising PropertyChanged.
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
        Public Property CredentialModel() As CredentialModel
            Get
                Return Me.CredentialModelField
            End Get
            Set
                ' Reference check: the same CredentialModel instance set again is ignored, and an
                ' equal but separate instance is announced as a change.
                If (Object.ReferenceEquals(Me.CredentialModelField, value) <> true) Then
                    Me.CredentialModelField = value
                    Me.RaisePropertyChanged("CredentialModel")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property SeatingMap() As SeatingMap
            Get
                Return Me.SeatingMapField
            End Get
            Set
                ' Same reference rule; replacing the SeatingMap object is announced even if the
                ' new one carries the same data.
                If (Object.ReferenceEquals(Me.SeatingMapField, value) <> true) Then
                    Me.SeatingMapField = value
                    Me.RaisePropertyChanged("SeatingMap")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Sector() As Sector
            Get
                Return Me.SectorField
            End Get
            Set
                If (Object.ReferenceEquals(Me.SectorField, value) <> true) Then
                    Me.SectorField = value
                    Me.RaisePropertyChanged("Sector")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Handlers attach per instance. They are not data members, so an object rebuilt by
        ''' deserialization starts with no handlers attached.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so derived classes can announce their own properties. VB's RaiseEvent does
        ''' nothing when no handler is attached, so the setters can call this unconditionally.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Listeners compare the name as a string, so each setter must pass its property's
            ' exact name. A misspelled name still compiles but never reaches listeners that watch
            ' the real name.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Groups a Calendar, a Ticket, a TicketType and a Sit string for one sale item. All four are
    ''' optional references and may arrive as Nothing. It carries its own extension data and change
    ''' event, like SeatingMapSector.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute(Name:="TicketSaleItem", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")>  _
    Public Class TicketSaleItem
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CalendarField As Calendar
        
        ''' <summary>
        ''' Kept as free text; nothing here parses it or checks its format.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SitField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TicketField As Ticket
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TicketTypeField As TicketType
        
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
        Public Property Calendar() As Calendar
            Get
                Return Me.CalendarField
            End Get
            Set
                ' Reference comparison, so setting a different Calendar object with the same data
                ' still counts as a change.
                If (Object.ReferenceEquals(Me.CalendarField, value) <> true) Then
                    Me.CalendarField = value
                    Me.RaisePropertyChanged("Calendar")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Sit() As String
            Get
                Return Me.SitField
            End Get
            Set
                ' Reference check on a string: the same text held in a different String instance
                ' is treated as a new value and announced.
                If (Object.ReferenceEquals(Me.SitField, value) <> true) Then
                    Me.SitField = value
                    Me.RaisePropertyChanged("Sit")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Ticket() As Ticket
            Get
                Return Me.TicketField
            End Get
            Set
                If (Object.ReferenceEquals(Me.TicketField, value) <> true) Then
                    Me.TicketField = value
                    Me.RaisePropertyChanged("Ticket")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TicketType() As TicketType
            Get
                Return Me.TicketTypeField
            End Get
            Set
                ' Same instance means no change; Nothing to an object, or the reverse, is always
                ' announced.
                If (Object.ReferenceEquals(Me.TicketTypeField, value) <> true) Then
                    Me.TicketTypeField = value
                    Me.RaisePropertyChanged("TicketType")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Pairs an Integer UID with a type name and a description. It carries its own extension data
    ''' and change event like the other contracts here.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute(Name:="PaymentType", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")>  _
    Public Class PaymentType
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescriptionField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TypeNameField As String
        
        ''' <summary>
        ''' An absent UID deserializes as 0, which cannot be told apart here from a real UID of 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UIDField As Integer
        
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
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TypeName() As String
            Get
                Return Me.TypeNameField
            End Get
            Set
                ' Reference comparison, as with Description above it.
                If (Object.ReferenceEquals(Me.TypeNameField, value) <> true) Then
                    Me.TypeNameField = value
                    Me.RaisePropertyChanged("TypeName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property UID() As Integer
            Get
                Return Me.UIDField
            End Get
            Set
                ' Value comparison: changing UID from 0 to 3 stores and announces it, and
                ' assigning 3 again is silent.
                If (Me.UIDField.Equals(value) <> true) Then
                    Me.UIDField = value
                    Me.RaisePropertyChanged("UID")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Every operation forwards to Me.Channel, the one channel this instance creates on first use
    ''' and keeps until it is closed or aborted. Calls are synchronous and add nothing beyond
    ''' passing arguments and returning the reply. If a call faults the channel, later calls on the
    ''' same instance fail, so a faulted client has to be aborted and a new one built.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class TicketClient
        Inherits System.ServiceModel.ClientBase(Of Taltelor.Validate.svcTicketRef.ITicket)
        Implements Taltelor.Validate.svcTicketRef.ITicket
        
        ''' <summary>
        ''' Reads the ITicket endpoint from application configuration. This works only when
        ''' configuration identifies a single endpoint for the contract, and throws otherwise.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Selects a named endpoint element from configuration, which is needed when several
        ''' endpoints share the ITicket contract.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Takes the binding and behaviors from the named configuration entry, but sends to
        ''' remoteAddress instead of the configured address.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Same as the string overload, but the address is an EndpointAddress, which can also carry
        ''' identity and headers.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Skips configuration entirely; the caller supplies both the binding and the address. The
        ''' binding must match the service's, for example its security mode and message size limits.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Returns nothing, so success shows only as the absence of an exception. All four values
        ''' go across unchanged, with no local check on intQtde or intLot.
        ''' </summary>
        Public Sub AddTicketRange(ByVal intCalendarUID As Long, ByVal intTicketTypeUID As Long, ByVal intQtde As Integer, ByVal intLot As Integer) Implements Taltelor.Validate.svcTicketRef.ITicket.AddTicketRange
            Me.Channel.AddTicketRange(intCalendarUID, intTicketTypeUID, intQtde, intLot)
        End Sub
        
        ''' <summary>
        ''' strUIDs holds several identifiers in one string and is passed through untouched. Any
        ''' separator the caller uses must therefore be one the service accepts.
        ''' </summary>
        Public Sub AddTicketRangeSits(ByVal intCalendarUID As Long, ByVal intTicketTypeUID As Long, ByVal intLot As Integer, ByVal strUIDs As String) Implements Taltelor.Validate.svcTicketRef.ITicket.AddTicketRangeSits
            Me.Channel.AddTicketRangeSits(intCalendarUID, intTicketTypeUID, intLot, strUIDs)
        End Sub
        
        ''' <summary>
        ''' Returns the service's Integer as is. The client adds no caching, so each call is a round
        ''' trip.
        ''' </summary>
        Public Function GetTicketMaxLot(ByVal intCalendarUID As Long, ByVal intTicketTypeUID As Long) As Integer Implements Taltelor.Validate.svcTicketRef.ITicket.GetTicketMaxLot
            Return Me.Channel.GetTicketMaxLot(intCalendarUID, intTicketTypeUID)
        End Function
        
        ''' <summary>
        ''' Returns identifiers as strings rather than numbers. The status is sent as the
        ''' SimpleTypesTicketStatus enum, and intQuantity has no local bound.
        ''' </summary>
        Public Function GetTicketTopUIDs(ByVal intCalendarUID As Long, ByVal intTicketTypeUID As Long, ByVal intWarehouseUID As Long, ByVal intTicketStatusUID As SimpleTypesTicketStatus, ByVal intQuantity As Integer) As System.Collections.Generic.List(Of String) Implements Taltelor.Validate.svcTicketRef.ITicket.GetTicketTopUIDs
            Return Me.Channel.GetTicketTopUIDs(intCalendarUID, intTicketTypeUID, intWarehouseUID, intTicketStatusUID, intQuantity)
        End Function
        
        ''' <summary>
        ''' Start and end numbers are forwarded as given. Nothing here checks that intStarNumber is
        ''' not above intEndNumber, so 20 and 10 reach the service in that order.
        ''' </summary>
        Public Function GetTicketRangeUIDs(ByVal intCalendarUID As Long, ByVal intTicketTypeUID As Long, ByVal intWarehouseUID As Long, ByVal intTicketStatusUID As SimpleTypesTicketStatus, ByVal intStarNumber As Integer, ByVal intEndNumber As Integer) As System.Collections.Generic.List(Of String) Implements Taltelor.Validate.svcTicketRef.ITicket.GetTicketRangeUIDs
            Return Me.Channel.GetTicketRangeUIDs(intCalendarUID, intTicketTypeUID, intWarehouseUID, intTicketStatusUID, intStarNumber, intEndNumber)
        End Function
        
        Public Function GetSoldSits(ByVal intCalendarUID As Long, ByVal intCredentialModelUID As Long) As System.Collections.Generic.List(Of String) Implements Taltelor.Validate.svcTicketRef.ITicket.GetSoldSits
            Return Me.Channel.GetSoldSits(intCalendarUID, intCredentialModelUID)
        End Function
        
        ''' <summary>
        ''' Each call returns a newly deserialized list. Changing it on this side does not affect
        ''' the service.
        ''' </summary>
        Public Function GetTicketLotsByActivity(ByVal intActivity As Long) As System.Collections.Generic.List(Of TicketLot) Implements Taltelor.Validate.svcTicketRef.ITicket.GetTicketLotsByActivity
            Return Me.Channel.GetTicketLotsByActivity(intActivity)
        End Function
        
        Public Function GetTicketTotalsByWarehouse(ByVal intActivityUID As Long, ByVal intWarehouseUID As Long) As System.Collections.Generic.List(Of TicketTotals) Implements Taltelor.Validate.svcTicketRef.ITicket.GetTicketTotalsByWarehouse
            Return Me.Channel.GetTicketTotalsByWarehouse(intActivityUID, intWarehouseUID)
        End Function
        
        ''' <summary>
        ''' The lot is an Integer while the calendar is a Long, matching the parameter types of
        ''' AddTicketRange.
        ''' </summary>
        Public Function GetTicketPrintsByLot(ByVal intCalendarUID As Long, ByVal intLot As Integer) As System.Collections.Generic.List(Of TicketPrintGroup) Implements Taltelor.Validate.svcTicketRef.ITicket.GetTicketPrintsByLot
            Return Me.Channel.GetTicketPrintsByLot(intCalendarUID, intLot)
        End Function
        
        ''' <summary>
        ''' Same unchecked range as GetTicketRangeUIDs, here with Long bounds.
        ''' </summary>
        Public Function GetTicketPrintsByNumber(ByVal intCalendarUID As Long, ByVal intStartNumber As Long, ByVal intEndNumber As Long) As System.Collections.Generic.List(Of TicketPrintGroup) Implements Taltelor.Validate.svcTicketRef.ITicket.GetTicketPrintsByNumber
            Return Me.Channel.GetTicketPrintsByNumber(intCalendarUID, intStartNumber, intEndNumber)
        End Function
        
        ''' <summary>
        ''' A reply that carries no object deserializes to Nothing, so check the result before using
        ''' it.
        ''' </summary>
        Public Function GetTicketInfoByCode(ByVal intActivityUID As Long, ByVal strCode As String) As TicketInfo Implements Taltelor.Validate.svcTicketRef.ITicket.GetTicketInfoByCode
            Return Me.Channel.GetTicketInfoByCode(intActivityUID, strCode)
        End Function
        
        ''' <summary>
        ''' All eleven filters travel in every request, even ones a caller means to leave unused.
        ''' The values that mean "no filter" are therefore agreed with the service, and this client
        ''' does not enforce them. Statuses go as the string strTicketStatusUIDs rather than the
        ''' enum.
        ''' </summary>
        Public Function GetTicketInfoBySearch(ByVal intActivityUID As Long, ByVal intCalendarUID As Long, ByVal intCredentialModelUID As Long, ByVal intTicketTypeUID As Long, ByVal intStartNumber As Long, ByVal intEndNumber As Long, ByVal strCredentialCode As String, ByVal strTicketStatusUIDs As String, ByVal intWarehouseUID As Long, ByVal intTicketSaleUID As Long, ByVal intSellerUID As Long) As System.Collections.Generic.List(Of TicketInfo) Implements Taltelor.Validate.svcTicketRef.ITicket.GetTicketInfoBySearch
            Return Me.Channel.GetTicketInfoBySearch(intActivityUID, intCalendarUID, intCredentialModelUID, intTicketTypeUID, intStartNumber, intEndNumber, strCredentialCode, strTicketStatusUIDs, intWarehouseUID, intTicketSaleUID, intSellerUID)
        End Function
        
        ''' <summary>
        ''' Unlike GetTicketTopUIDs, the status here is a plain Integer, so under Option Strict an
        ''' enum value must be converted with CInt first. intMaxPrint is forwarded without a local
        ''' cap.
        ''' </summary>
        Public Function GetTicketPrintsBySearch(ByVal intCalendarUID As Long, ByVal intCredentialModelUID As Long, ByVal intTicketTypeUID As Long, ByVal intTicketStatusUID As Integer, ByVal intTicketLot As Integer, ByVal blnPrinted As Boolean, ByVal intStartNumber As Long, ByVal intEndNumber As Long, ByVal intMaxPrint As Integer) As System.Collections.Generic.List(Of TicketPrint) Implements Taltelor.Validate.svcTicketRef.ITicket.GetTicketPrintsBySearch
            Return Me.Channel.GetTicketPrintsBySearch(intCalendarUID, intCredentialModelUID, intTicketTypeUID, intTicketStatusUID, intTicketLot, blnPrinted, intStartNumber, intEndNumber, intMaxPrint)
        End Function
        
        Public Function GetTicketPrintsBySale(ByVal intTicketSaleUID As Long) As System.Collections.Generic.List(Of TicketPrint) Implements Taltelor.Validate.svcTicketRef.ITicket.GetTicketPrintsBySale
            Return Me.Channel.GetTicketPrintsBySale(intTicketSaleUID)
        End Function
        
        ''' <summary>
        ''' Single-object result; as with GetTicketInfoByCode, a missing match may come back as
        ''' Nothing.
        ''' </summary>
        Public Function GetTicketPrintByCode(ByVal strCode As String) As TicketPrint Implements Taltelor.Validate.svcTicketRef.ITicket.GetTicketPrintByCode
            Return Me.Channel.GetTicketPrintByCode(strCode)
        End Function
        
        ''' <summary>
        ''' Counts are computed by the service; this call only returns its list.
        ''' </summary>
        Public Function GetTicketCountByCalendar(ByVal intCalendarUID As Long) As System.Collections.Generic.List(Of TicketCount) Implements Taltelor.Validate.svcTicketRef.ITicket.GetTicketCountByCalendar
            Return Me.Channel.GetTicketCountByCalendar(intCalendarUID)
        End Function
        
        Public Function GetWarehouseCountByActivity(ByVal intActivityUID As Long) As System.Collections.Generic.List(Of WarehouseCount) Implements Taltelor.Validate.svcTicketRef.ITicket.GetWarehouseCountByActivity
            Return Me.Channel.GetWarehouseCountByActivity(intActivityUID)
        End Function
        
        Public Function GetTicketSoldSellerByCalendar(ByVal intCalendarUID As Long) As System.Collections.Generic.List(Of TicketSaleSeller) Implements Taltelor.Validate.svcTicketRef.ITicket.GetTicketSoldSellerByCalendar
            Return Me.Channel.GetTicketSoldSellerByCalendar(intCalendarUID)
        End Function
        
        ''' <summary>
        ''' dtUpdatedDate is serialized with its DateTimeKind, so a Local value and a Utc value
        ''' showing the same clock time are sent differently.
        ''' </summary>
        Public Function GetTicketsVisitante(ByVal intCalendarUID As Long, ByVal strUIDs As String, ByVal dtUpdatedDate As Date) As System.Collections.Generic.List(Of TicketVisitante) Implements Taltelor.Validate.svcTicketRef.ITicket.GetTicketsVisitante
            Return Me.Channel.GetTicketsVisitante(intCalendarUID, strUIDs, dtUpdatedDate)
        End Function
        
        ''' <summary>
        ''' Same DateTimeKind rule for dtUpdatedDate as in GetTicketsVisitante.
        ''' </summary>
        Public Function GetTicketsAccessImport(ByVal intCalendarUID As Long, ByVal intTicketTypeUID As Long, ByVal dtUpdatedDate As Date) As System.Collections.Generic.List(Of TicketAccessImport) Implements Taltelor.Validate.svcTicketRef.ITicket.GetTicketsAccessImport
            Return Me.Channel.GetTicketsAccessImport(intCalendarUID, intTicketTypeUID, dtUpdatedDate)
        End Function
        
        ''' <summary>
        ''' Returns a DataTable with its schema and rows in one reply. Large results are limited by
        ''' the binding's maximum message size.
        ''' </summary>
        Public Function GetTFValidateUsedReport(ByVal intCalendarUID As Long) As System.Data.DataTable Implements Taltelor.Validate.svcTicketRef.ITicket.GetTFValidateUsedReport
            Return Me.Channel.GetTFValidateUsedReport(intCalendarUID)
        End Function
        
        ''' <summary>
        ''' Same DataTable transfer and size limit as GetTFValidateUsedReport.
        ''' </summary>
        Public Function GetTFValidateAccessLog(ByVal intCalendarUID As Long) As System.Data.DataTable Implements Taltelor.Validate.svcTicketRef.ITicket.GetTFValidateAccessLog
            Return Me.Channel.GetTFValidateAccessLog(intCalendarUID)
        End Function
        
        ''' <summary>
        ''' A False reply and a thrown fault are separate outcomes, and callers have to handle both.
        ''' </summary>
        Public Function UpdTicketsPrinted(ByVal intToWarehouseUID As Long, ByVal strUIDs As String) As Boolean Implements Taltelor.Validate.svcTicketRef.ITicket.UpdTicketsPrinted
            Return Me.Channel.UpdTicketsPrinted(intToWarehouseUID, strUIDs)
        End Function
        
        ''' <summary>
        ''' Movement type and status go as enums, warehouses as Long and the receipt as Integer.
        ''' strUIDs is passed unchanged, like the other identifier-list strings.
        ''' </summary>
        Public Function MoveTickets(ByVal intTicketMovementType As SimpleTypesTicketMovementType, ByVal intFromWarehouseUID As Long, ByVal intToWarehouseUID As Long, ByVal intTicketStatusUID As SimpleTypesTicketStatus, ByVal intReceiptUID As Integer, ByVal strUIDs As String) As Boolean Implements Taltelor.Validate.svcTicketRef.ITicket.MoveTickets
            Return Me.Channel.MoveTickets(intTicketMovementType, intFromWarehouseUID, intToWarehouseUID, intTicketStatusUID, intReceiptUID, strUIDs)
        End Function
        
        ''' <summary>
        ''' The AccessRegister is serialized at call time. Later changes to the object on this side
        ''' do not reach the service.
        ''' </summary>
        Public Function RegisterAccess(ByVal oAccessRegister As AccessRegister) As Boolean Implements Taltelor.Validate.svcTicketRef.ITicket.RegisterAccess
            Return Me.Channel.RegisterAccess(oAccessRegister)
        End Function
    End Class
End Namespace
