' Provides a settings window shown beside the main form Form1, for the normal and click-through
' opacity, the app color and a startup-folder shortcut. On load it positions itself next to Form1
' and copies the current state into its controls. Only then does it set LoadFlag, so the change
' handlers start acting. Trackbar and color changes are written to My.Settings and applied to
' Form1 at once. Closing puts Form1 back to the normal opacity and starts or stops Form1.Timer2
' according to My.Settings.Click_Through.
Imports System.IO
Imports System.Diagnostics ' プロセス・スレッドバインド情報の取得
Imports Microsoft.VisualBasic.Devices
Imports System.Text


Public Class Form2

    ''' <summary>
    ''' Stays 0 while Form2_Load fills the controls, so the ValueChanged and CheckedChanged handlers
    ''' ignore those programmatic changes; for example, StartUp checking Chk_StartUp must not rerun
    ''' shortcut creation.
    ''' </summary>
    Dim LoadFlag = 0

    Private Sub Form2_Load(sender As Object, e As EventArgs) Handles Me.Load

        OpenLocation()

        StartUp()

        PictureBox1.BackColor = My.Settings.AppColor

        ' Settings hold opacity as a fraction while the trackbars use tenths, so a stored 0.7
        ' becomes Value 7 and the label shows 70%.
        Trb_Nomal.Value = My.Settings.透明度 * 10

        Lbl_Nomal.Text = (My.Settings.透明度 * 100).ToString("#") & "%"

        Trb_ClickT.Value = My.Settings.透明度C * 10

        Lbl_ClickT.Text = (My.Settings.透明度C * 100).ToString("#") & "%"

        LoadFlag = 1

    End Sub


    '-- この画面の表示位置を調整
    Private Sub OpenLocation()

        Dim Ox As Integer = Form1.Location.X
        Dim Oy As Integer = Form1.Location.Y
        Dim ScreenRight = Screen.GetBounds(Form1).Right
        Dim ScreenBottom = Screen.GetBounds(Form1).Bottom

        '-- Formを開く座標の決定
        Dim Dx As Integer
        ' Places the window 5 pixels right of Form1, or 5 pixels left of it when the space to the
        ' screen edge is too narrow; with screen right 1920 and Form1 at X 1500 and width 300,
        ' only 120 is left, so a window 250 wide goes to 1500 - 250 - 5 = 1245.
        If Me.Width > (ScreenRight - Ox - Form1.Width) Then
            Dx = (Ox - Me.Width - 5)
        Else
            Dx = (Ox + Form1.Width + 5)
        End If

        Dim Dy As Integer
        ' When the window would run past the screen bottom, its bottom edge is aligned with
        ' Form1's bottom instead of matching Form1's top.
        If Oy > ScreenBottom - Me.Height Then
            Dy = Oy + Form1.Height - Me.Height
        Else
            Dy = Oy
        End If

        '-- Formを開く座標に移動
        Me.Location = New Point(Dx, Dy)

    End Sub


    Private Sub Form2_FormClosing(
                                 ByVal sender As Object,
                                 ByVal e As FormClosingEventArgs) Handles Me.FormClosing

        ' The click-through trackbar previews its value on Form1, so the normal opacity is
        ' reapplied here.
        Form1.Opacity = Trb_Nomal.Value / 10

        If My.Settings.Click_Through = True Then
            Form1.Timer2.Start()          '-- クリックスルーモード
        Else
            Form1.Timer2.Stop()           '-- 通常モード
        End If

    End Sub

    Private Sub Trb_Nomal_ValueChanged(sender As Object, e As EventArgs) Handles Trb_Nomal.ValueChanged

        If LoadFlag = 1 Then

            My.Settings.透明度 = Trb_Nomal.Value / 10

            Lbl_Nomal.Text = Trb_Nomal.Value * 10 & "%"

            Form1.Opacity = Trb_Nomal.Value / 10

        End If

    End Sub

    Private Sub Trb_ClickT_ValueChanged(sender As Object, e As EventArgs) Handles Trb_ClickT.ValueChanged

        If LoadFlag = 1 Then

            My.Settings.透明度C = Trb_ClickT.Value / 10

            Lbl_ClickT.Text = Trb_ClickT.Value * 10 & "%"

            ' Shows the click-through opacity on Form1 as a preview while dragging;
            ' Form2_FormClosing restores the normal value.
            Form1.Opacity = Trb_ClickT.Value / 10

        End If

    End Sub

    Private Sub StartUp()

        Dim LnkPath As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Startup) & "\J_Tokei.lnk"

        If File.Exists(LnkPath) Then
            Chk_StartUp.Checked = True
        End If

    End Sub

    Private Sub Chk_StartUp_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_StartUp.CheckedChanged

        If LoadFlag = 1 Then

            ' The shortcut is made by a temporary JScript file, written to the program folder, run
            ' through cscript and deleted afterwards.
            Dim ExcPath As String = Application.StartupPath & "\addStartup.js"

            Dim LnkPath As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Startup) & "\J_Tokei.lnk"

            If Chk_StartUp.Checked = True Then

                Try
                    Using Writer As New StreamWriter(ExcPath, False, Encoding.GetEncoding("shift_jis"))

                        Writer.WriteLine("ws = WScript.CreateObject('WScript.Shell');")
                        Writer.WriteLine("ln = ws.SpecialFolders('Startup') + '\\' + 'J_Tokei.lnk';")
                        Writer.WriteLine("sc = ws.CreateShortcut(ln);")
                        ' The target comes from cscript's current directory, which is set to this
                        ' program's folder below.
                        Writer.WriteLine("sc.TargetPath = ws.CurrentDirectory + '\\J_Tokei.exe';")
                        Writer.WriteLine("sc.Save();")
                        Writer.Close()

                    End Using

                    If IO.File.Exists(ExcPath) Then

                        Dim psi As New ProcessStartInfo With {
                            .FileName = "cscript",
                            .Arguments = "//e:jscript """ & ExcPath & """",
                            .WorkingDirectory = Application.StartupPath,
                            .WindowStyle = ProcessWindowStyle.Hidden
                        }

                        ' スクリプトの起動と終了を待つ
                        Using p As Process = Process.Start(psi)
                            ' Waits at most 10 seconds; success is judged afterwards only by
                            ' whether the shortcut file exists.
                            p.WaitForExit(10000)
                        End Using

                        ' 作成したソースファイルの削除
                        IO.File.Delete(ExcPath)

                        If File.Exists(LnkPath) Then
                            MessageBox.Show("スタートアップに登録しました。" & vbLf & vbLf & LnkPath,
                                        "J_Tokei", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Else
                            MessageBox.Show("スタートアップへの登録に失敗しました。" & vbLf & vbLf & LnkPath,
                                            "J_Tokei", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        End If

                    End If
                Catch ex As Exception
                    MessageBox.Show("スタートアップへの登録に失敗しました。" & vbLf & vbLf & ex.Message,
                                    "J_Tokei", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End Try

            Else
                If File.Exists(LnkPath) Then
                    Try
                        File.Delete(LnkPath)
                        MessageBox.Show("スタートアップから削除しました。", "J_Tokei", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Catch ex As IO.IOException
                        MessageBox.Show("スタートアップからの削除に失敗しました。" & vbLf & vbLf & ex.Message,
                                                "J_Tokei", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End Try

                End If
            End If
            ' Matches the checkbox to the actual shortcut file. If creation failed, this unchecks
            ' it and re-enters this handler, which finds no shortcut and makes no further change.
            Chk_StartUp.Checked = File.Exists(LnkPath)
        End If

    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click

        ' インスタンス作成
        Dim cd As New ColorDialog
        ' 現在の色とカスタムカラーを指定
        cd.Color = PictureBox1.BackColor
        ' CustomColors takes Win32 COLORREF integers, hence the ToWin32 conversion of the single
        ' preset color.
        cd.CustomColors = New Integer() {ColorTranslator.ToWin32(Color.FromArgb(191, 219, 255))}
        ' カラーダイアログに表示
        If cd.ShowDialog() = DialogResult.OK Then
            ' 選択したカラーの色をAppカラーに設定
            PictureBox1.BackColor = cd.Color
            My.Settings.AppColor = cd.Color
            Form1.BackColor = cd.Color
            ' Form1's calendar header gradients are given the same color as its background.
            Form1.MonthCalendar1.ColorTable.HeaderActiveGradientBegin = cd.Color
            Form1.MonthCalendar1.ColorTable.HeaderGradientBegin = cd.Color

        End If
    End Sub
End Class
