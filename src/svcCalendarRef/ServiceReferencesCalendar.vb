' Client-side contracts for the calendar service's schedule data. Calendar and the other model
' types listed on Entity inherit Entity. Entity holds the shared audit members, the Inactive flag,
' the ExtensionData slot for carrying unknown members, and the PropertyChanged event that every
' derived setter raises through RaisePropertyChanged. DirCalendar stands apart: it implements the
' same two interfaces itself and carries plain UIDs and names. Entity's KnownType list is what
' lets a value declared as Entity be read back as any of the listed derived types.
Imports System.Runtime.Serialization
Imports System.ComponentModel

Namespace svcCalendarRef
''' <summary>
''' DirCalendar is a flat schedule row from Taltelor.Model.Direct: attraction and hall come as UIDs
''' and names rather than nested objects. It does not inherit Entity, so it declares its own UID,
''' ExtensionData and PropertyChanged.
''' </summary>
<System.Serializable(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model.Direct", Name:="DirCalendar")> _
Public Class DirCalendar : Implements IExtensibleDataObject, INotifyPropertyChanged
    ''' <summary>
    ''' NonSerialized keeps the extension data out of [Serializable] formatters. The data contract
    ''' serializer fills it through ExtensionData with members it did not recognise, and writes them
    ''' back out when the same object is serialized again.
    ''' </summary>
    <System.NonSerialized()> _
    Private extensionDataField As ExtensionDataObject
    <OptionalField()> _
    Private AttractionNameField As String
    ''' <summary>
    ''' An absent UID reads as 0, the same as a real 0.
    ''' </summary>
    <OptionalField()> _
    Private AttractionUIDField As Long
    ''' <summary>
    ''' An absent date reads as Date.MinValue rather than Nothing, since Date is a value type.
    ''' </summary>
    <OptionalField()> _
    Private EndDateField As Date
    <OptionalField()> _
    Private HallNameField As String
    <OptionalField()> _
    Private HallUIDField As Long
    <OptionalField()> _
    Private StartDateField As Date
    <OptionalField()> _
    Private UIDField As Long

    ''' <summary>
    ''' The setter stores whatever it receives without raising PropertyChanged. No DataMember is
    ''' needed, because the serializer reaches this property through IExtensibleDataObject.
    ''' </summary>
    Public Property ExtensionData() As ExtensionDataObject Implements IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set(ByVal value As ExtensionDataObject)
            Me.extensionDataField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property AttractionName() As String
        Get
            Return Me.AttractionNameField
        End Get
        Set(ByVal value As String)
            ' Strings are compared by reference here as well, so equal text held in a different
            ' instance still raises AttractionName.
            If (Object.ReferenceEquals(Me.AttractionNameField, value) <> True) Then
                Me.AttractionNameField = value
                Me.RaisePropertyChanged("AttractionName")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property AttractionUID() As Long
        Get
            Return Me.AttractionUIDField
        End Get
        Set(ByVal value As Long)
            ' Long.Equals compares by value, so AttractionUID notifies only when the number
            ' changes, for example from 7 to 8 but not from 7 to 7.
            If (Me.AttractionUIDField.Equals(value) <> True) Then
                Me.AttractionUIDField = value
                Me.RaisePropertyChanged("AttractionUID")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property EndDate() As Date
        Get
            Return Me.EndDateField
        End Get
        Set(ByVal value As Date)
            ' Date.Equals compares ticks only and ignores Kind. Replacing a local time with a UTC
            ' value of the same ticks raises no EndDate and leaves the old Kind in the field.
            If (Me.EndDateField.Equals(value) <> True) Then
                Me.EndDateField = value
                Me.RaisePropertyChanged("EndDate")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property HallName() As String
        Get
            Return Me.HallNameField
        End Get
        Set(ByVal value As String)
            If (Object.ReferenceEquals(Me.HallNameField, value) <> True) Then
                Me.HallNameField = value
                Me.RaisePropertyChanged("HallName")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property HallUID() As Long
        Get
            Return Me.HallUIDField
        End Get
        Set(ByVal value As Long)
            If (Me.HallUIDField.Equals(value) <> True) Then
                Me.HallUIDField = value
                Me.RaisePropertyChanged("HallUID")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property StartDate() As Date
        Get
            Return Me.StartDateField
        End Get
        Set(ByVal value As Date)
            If (Me.StartDateField.Equals(value) <> True) Then
                Me.StartDateField = value
                Me.RaisePropertyChanged("StartDate")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property UID() As Long
        Get
            Return Me.UIDField
        End Get
        Set(ByVal value As Long)
            If (Me.UIDField.Equals(value) <> True) Then
                Me.UIDField = value
                Me.RaisePropertyChanged("UID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Declared here because DirCalendar does not inherit Entity's event.
    ''' </summary>
    Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' RaiseEvent does nothing when no handler is attached. Handlers run synchronously on the
    ''' thread that set the property, before the setter returns.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Calendar is the nested counterpart of DirCalendar: Activity, Attraction, Hall and SeatingMap are
''' whole objects, each of them a type listed in Entity's KnownType attributes.
''' </summary>
<System.Serializable(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
 System.Runtime.Serialization.DataContractAttribute(Name:="Calendar", [Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model")> _
Public Class Calendar
    Inherits Entity

    <OptionalField()> _
    Private ActivityField As Activity

    <OptionalField()> _
    Private AttractionField As Attraction

    <OptionalField()> _
    Private EndDateField As Date

    <OptionalField()> _
    Private HallField As Hall

    ''' <summary>
    ''' SWPerformanceId is a 32-bit Integer, unlike the Long UIDs, and reads as 0 when absent.
    ''' </summary>
    <OptionalField()> _
    Private SWPerformanceIdField As Integer

    <OptionalField()> _
    Private SeatingMapField As SeatingMap

    <OptionalField()> _
    Private StartDateField As Date

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Activity() As Activity
        Get
            Return Me.ActivityField
        End Get
        Set(ByVal value As Activity)
            If (Object.ReferenceEquals(Me.ActivityField, value) <> True) Then
                Me.ActivityField = value
                Me.RaisePropertyChanged("Activity")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Attraction() As Attraction
        Get
            Return Me.AttractionField
        End Get
        Set(ByVal value As Attraction)
            If (Object.ReferenceEquals(Me.AttractionField, value) <> True) Then
                Me.AttractionField = value
                Me.RaisePropertyChanged("Attraction")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property EndDate() As Date
        Get
            Return Me.EndDateField
        End Get
        Set(ByVal value As Date)
            If (Me.EndDateField.Equals(value) <> True) Then
                Me.EndDateField = value
                Me.RaisePropertyChanged("EndDate")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Hall() As Hall
        Get
            Return Me.HallField
        End Get
        Set(ByVal value As Hall)
            If (Object.ReferenceEquals(Me.HallField, value) <> True) Then
                Me.HallField = value
                Me.RaisePropertyChanged("Hall")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property SWPerformanceId() As Integer
        Get
            Return Me.SWPerformanceIdField
        End Get
        Set(ByVal value As Integer)
            If (Me.SWPerformanceIdField.Equals(value) <> True) Then
                Me.SWPerformanceIdField = value
                Me.RaisePropertyChanged("SWPerformanceId")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property SeatingMap() As SeatingMap
        Get
            Return Me.SeatingMapField
        End Get
        Set(ByVal value As SeatingMap)
            If (Object.ReferenceEquals(Me.SeatingMapField, value) <> True) Then
                Me.SeatingMapField = value
                Me.RaisePropertyChanged("SeatingMap")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property StartDate() As Date
        Get
            Return Me.StartDateField
        End Get
        Set(ByVal value As Date)
            ' Neither date setter checks that StartDate comes before EndDate; any pair is accepted
            ' and each is announced separately.
            If (Me.StartDateField.Equals(value) <> True) Then
                Me.StartDateField = value
                Me.RaisePropertyChanged("StartDate")
            End If
        End Set
    End Property

End Class

''' <summary>
''' Each KnownType entry names a derived contract the serializer may meet where Entity is declared.
''' A derived type sent by the service but missing from this list fails to deserialize, so a new
''' subclass must be added here.
''' </summary>
<System.Serializable(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/Taltelor.Model", Name:="Entity"), _
 System.Runtime.Serialization.KnownTypeAttribute(GetType(Taltelor.Validate.svcCalendarRef.Client)), _
 System.Runtime.Serialization.KnownTypeAttribute(GetType(Taltelor.Validate.svcCalendarRef.Seller)), _
 System.Runtime.Serialization.KnownTypeAttribute(GetType(Taltelor.Validate.svcCalendarRef.CashRegister)), _
 System.Runtime.Serialization.KnownTypeAttribute(GetType(Taltelor.Validate.svcCalendarRef.Warehouse)), _
 System.Runtime.Serialization.KnownTypeAttribute(GetType(Taltelor.Validate.svcCalendarRef.User)), _
 System.Runtime.Serialization.KnownTypeAttribute(GetType(Taltelor.Validate.svcCalendarRef.CredentialCoder)), _
 System.Runtime.Serialization.KnownTypeAttribute(GetType(Taltelor.Validate.svcCalendarRef.CredentialModel)), _
 System.Runtime.Serialization.KnownTypeAttribute(GetType(Taltelor.Validate.svcCalendarRef.UserType)), _
 System.Runtime.Serialization.KnownTypeAttribute(GetType(Taltelor.Validate.svcCalendarRef.CredentialModelType)), _
 System.Runtime.Serialization.KnownTypeAttribute(GetType(Taltelor.Validate.svcCalendarRef.AttractionGenre)), _
 System.Runtime.Serialization.KnownTypeAttribute(GetType(Taltelor.Validate.svcCalendarRef.ActivityType)), _
 System.Runtime.Serialization.KnownTypeAttribute(GetType(Taltelor.Validate.svcCalendarRef.Activity)), _
 System.Runtime.Serialization.KnownTypeAttribute(GetType(Taltelor.Validate.svcCalendarRef.Attraction)), _
 System.Runtime.Serialization.KnownTypeAttribute(GetType(Taltelor.Validate.svcCalendarRef.Sector)), _
 System.Runtime.Serialization.KnownTypeAttribute(GetType(Taltelor.Validate.svcCalendarRef.HallType)), _
 System.Runtime.Serialization.KnownTypeAttribute(GetType(Taltelor.Validate.svcCalendarRef.Hall)), _
 System.Runtime.Serialization.KnownTypeAttribute(GetType(Taltelor.Validate.svcCalendarRef.Calendar)), _
 System.Runtime.Serialization.KnownTypeAttribute(GetType(Taltelor.Validate.svcCalendarRef.SeatingMap))> _
Public Class Entity
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

    <System.NonSerialized()> _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

    <OptionalField()> _
    Private InactiveField As Boolean

    <OptionalField()> _
    Private InsertDateField As Date

    ''' <summary>
    ''' InsertUser and UpdateUser are User objects, and User is itself listed among the known types,
    ''' so the audit user of an entity arrives as a nested contract object.
    ''' </summary>
    <OptionalField()> _
    Private InsertUserField As User

    ''' <summary>
    ''' UID is 0 when the service sends none, which setters and callers cannot tell apart from an
    ''' explicit 0.
    ''' </summary>
    <OptionalField()> _
    Private UIDField As Long

    <OptionalField()> _
    Private UpdateDateField As Date

    <OptionalField()> _
    Private UpdateUserField As User

    ''' <summary>
    ''' BrowsableAttribute(False) hides ExtensionData from property grids and designers; it has no
    ''' effect on serialization.
    ''' </summary>
    <System.ComponentModel.BrowsableAttribute(False)> _
    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set(ByVal value As System.Runtime.Serialization.ExtensionDataObject)
            Me.extensionDataField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Inactive() As Boolean
        Get
            Return Me.InactiveField
        End Get
        Set(ByVal value As Boolean)
            ' Inactive raises only when the flag actually changes value.
            If (Me.InactiveField.Equals(value) <> True) Then
                Me.InactiveField = value
                Me.RaisePropertyChanged("Inactive")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property InsertDate() As Date
        Get
            Return Me.InsertDateField
        End Get
        Set(ByVal value As Date)
            If (Me.InsertDateField.Equals(value) <> True) Then
                Me.InsertDateField = value
                Me.RaisePropertyChanged("InsertDate")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property InsertUser() As User
        Get
            Return Me.InsertUserField
        End Get
        Set(ByVal value As User)
            If (Object.ReferenceEquals(Me.InsertUserField, value) <> True) Then
                Me.InsertUserField = value
                Me.RaisePropertyChanged("InsertUser")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property UID() As Long
        Get
            Return Me.UIDField
        End Get
        Set(ByVal value As Long)
            If (Me.UIDField.Equals(value) <> True) Then
                Me.UIDField = value
                Me.RaisePropertyChanged("UID")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property UpdateDate() As Date
        Get
            Return Me.UpdateDateField
        End Get
        Set(ByVal value As Date)
            ' Like the other dates, UpdateDate compares ticks and ignores Kind, and reads as
            ' Date.MinValue when absent.
            If (Me.UpdateDateField.Equals(value) <> True) Then
                Me.UpdateDateField = value
                Me.RaisePropertyChanged("UpdateDate")
            End If
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property UpdateUser() As User
        Get
            Return Me.UpdateUserField
        End Get
        Set(ByVal value As User)
            If (Object.ReferenceEquals(Me.UpdateUserField, value) <> True) Then
                Me.UpdateUserField = value
                Me.RaisePropertyChanged("UpdateUser")
            End If
        End Set
    End Property

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Derived setters pass their own property name here. A misspelt name still raises the event,
    ''' but bound listeners waiting for the real name miss it.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

End Namespace
