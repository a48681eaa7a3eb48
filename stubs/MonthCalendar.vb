' Stand-in: the month calendar control with a ColorTable that Form1's MonthCalendar1 comes from is
' not to be had here. This one is Windows Forms' own MonthCalendar, whose ColorTable holds just the
' two header colours that the program sets, and which paints its header in them: the active one
' while it has the focus.
Namespace Stubs

Public Class MonthCalendar
    Inherits System.Windows.Forms.MonthCalendar

    Public ReadOnly Property ColorTable As MonthCalendarColorTable

    Public Sub New()
        ColorTable = New MonthCalendarColorTable(Me)
    End Sub

    Friend Sub PaintHeader()
        TitleBackColor = If(Focused, ColorTable.HeaderActiveGradientBegin, ColorTable.HeaderGradientBegin)
    End Sub

    Protected Overrides Sub OnGotFocus(e As EventArgs)
        MyBase.OnGotFocus(e)
        PaintHeader()
    End Sub

    Protected Overrides Sub OnLostFocus(e As EventArgs)
        MyBase.OnLostFocus(e)
        PaintHeader()
    End Sub

End Class

Public Class MonthCalendarColorTable

    Private ReadOnly Owner As MonthCalendar
    Private Normal As Color = SystemColors.ActiveCaption
    Private Active As Color = SystemColors.ActiveCaption

    Friend Sub New(owner As MonthCalendar)
        Me.Owner = owner
    End Sub

    Public Property HeaderGradientBegin As Color
        Get
            Return Normal
        End Get
        Set(value As Color)
            Normal = value
            Owner.PaintHeader()
        End Set
    End Property

    Public Property HeaderActiveGradientBegin As Color
        Get
            Return Active
        End Get
        Set(value As Color)
            Active = value
            Owner.PaintHeader()
        End Set
    End Property

End Class

End Namespace
