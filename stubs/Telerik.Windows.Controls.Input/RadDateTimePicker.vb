' Stand-in for Telerik.Windows.Controls.RadDateTimePicker: WPF's own DatePicker, with the picked date as SelectedValue.
Imports System.Windows.Controls

Namespace Telerik.Windows.Controls

    Public Class RadDateTimePicker
        Inherits DatePicker

        Public Property SelectedValue As Date?
            Get
                Return SelectedDate
            End Get
            Set(value As Date?)
                SelectedDate = value
            End Set
        End Property
    End Class

End Namespace
