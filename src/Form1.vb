''' <summary>
''' Shows a clock window whose opacity and colour come from My.Settings, with the time label
''' refreshed on Load and on every Timer1 tick. In click-through mode Timer2 polls the Shift key and
''' calls SetThrough, which keeps ThroughFlag and the opacity in step; CreateParams reads that flag
''' whenever the styles are rebuilt. The settings menu returns the window to normal mode before
''' opening Form2 modally.
''' </summary>
Public Class Form1

    ''' <summary>
    ''' True while mouse input passes through to the window below (click-through mode).
    ''' </summary>
    Dim ThroughFlag As Boolean = False

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles Me.Load

        Me.Opacity = My.Settings.透明度

        '-- Monoは既定値のままの設定を空で保存するため、一度代入して値を保存させる
        My.Settings.AppColor = My.Settings.AppColor
        Me.BackColor = My.Settings.AppColor
        MonthCalendar1.ColorTable.HeaderActiveGradientBegin = My.Settings.AppColor
        MonthCalendar1.ColorTable.HeaderGradientBegin = My.Settings.AppColor

        If My.Settings.Click_Through = True Then
            Timer2.Start()          '-- クリックスルーモード
        End If

    End Sub

    '-- 時刻の表示
    Private Sub ShowTime(sender As Object, e As EventArgs) Handles Me.Load, Timer1.Tick

        Lbl_Time.Text = DateTime.Now.ToString("HH:mm:ss")

    End Sub

    '-- WS_EX_LAYERED | WS_EX_TRANSPARENT: マウス操作を下のウインドウへ通す
    Protected Overrides ReadOnly Property CreateParams As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            If ThroughFlag Then
                cp.ExStyle = cp.ExStyle Or &H80000 Or &H20
            End If
            Return cp
        End Get
    End Property

    Private Sub SetThrough(Through As Boolean, Opacity As Double)

        ' UpdateStyles rebuilds the window styles from CreateParams, so it runs only when the mode
        ' changes; repeated Timer2 ticks in the same mode just set the opacity.
        If ThroughFlag <> Through Then
            ThroughFlag = Through
            Me.UpdateStyles()
        End If

        Me.Opacity = Opacity

    End Sub

    '-- クリックスルーモード: Shiftキー押下中のみAppを操作できる
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick

        ' Example: with Shift held the window takes clicks at 透明度; once Shift is released, the
        ' next tick lets clicks pass at 透明度C.
        If (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
            SetThrough(False, My.Settings.透明度)
        Else
            SetThrough(True, My.Settings.透明度C)
        End If

    End Sub

    Private Sub Mnu_Setting_Click(sender As Object, e As EventArgs) Handles Mnu_Setting.Click

        '-- 通常モードに戻してから設定画面を開く
        Timer2.Stop()
        ' Timer2 is stopped first so that no tick can put the window back into click-through while
        ' the dialog is open.
        SetThrough(False, My.Settings.透明度)

        Using Dialog As New Form2
            Dialog.ShowDialog(Me)
        End Using

    End Sub

End Class
