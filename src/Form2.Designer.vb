<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Trb_Nomal = New System.Windows.Forms.TrackBar()
        Me.Trb_ClickT = New System.Windows.Forms.TrackBar()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Lbl_Nomal = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Lbl_ClickT = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Chk_StartUp = New System.Windows.Forms.CheckBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Chk_ClickThrough = New System.Windows.Forms.CheckBox()
        CType(Me.Trb_Nomal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Trb_ClickT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 44)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(213, 45)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Appが透過モードになり、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "マウス操作は下のウインドウに適用されます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Shiftキー押下中のみApp" &
    "を操作できます。"
        '
        'Trb_Nomal
        '
        Me.Trb_Nomal.LargeChange = 1
        Me.Trb_Nomal.Location = New System.Drawing.Point(6, 49)
        Me.Trb_Nomal.Name = "Trb_Nomal"
        Me.Trb_Nomal.Size = New System.Drawing.Size(104, 45)
        Me.Trb_Nomal.TabIndex = 2
        Me.Trb_Nomal.TabStop = False
        '
        'Trb_ClickT
        '
        Me.Trb_ClickT.LargeChange = 1
        Me.Trb_ClickT.Location = New System.Drawing.Point(125, 49)
        Me.Trb_ClickT.Name = "Trb_ClickT"
        Me.Trb_ClickT.Size = New System.Drawing.Size(104, 45)
        Me.Trb_ClickT.TabIndex = 2
        Me.Trb_ClickT.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Lbl_Nomal)
        Me.GroupBox1.Controls.Add(Me.Trb_Nomal)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Lbl_ClickT)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Trb_ClickT)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 116)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(239, 105)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "透明度"
        '
        'Lbl_Nomal
        '
        Me.Lbl_Nomal.AutoSize = True
        Me.Lbl_Nomal.Location = New System.Drawing.Point(74, 80)
        Me.Lbl_Nomal.Name = "Lbl_Nomal"
        Me.Lbl_Nomal.Size = New System.Drawing.Size(28, 15)
        Me.Lbl_Nomal.TabIndex = 1
        Me.Lbl_Nomal.Text = "000"
        Me.Lbl_Nomal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(122, 25)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(98, 15)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Click Through時"
        '
        'Lbl_ClickT
        '
        Me.Lbl_ClickT.AutoSize = True
        Me.Lbl_ClickT.Location = New System.Drawing.Point(193, 80)
        Me.Lbl_ClickT.Name = "Lbl_ClickT"
        Me.Lbl_ClickT.Size = New System.Drawing.Size(28, 15)
        Me.Lbl_ClickT.TabIndex = 1
        Me.Lbl_ClickT.Text = "000"
        Me.Lbl_ClickT.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(43, 15)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "通常時"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Chk_ClickThrough)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(239, 98)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Click Through"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.Chk_StartUp)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 227)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(102, 80)
        Me.GroupBox3.TabIndex = 4
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "StartUP"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(20, 44)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(67, 30)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "Windowsと" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "同時起動"
        '
        'Chk_StartUp
        '
        Me.Chk_StartUp.AutoSize = True
        Me.Chk_StartUp.Location = New System.Drawing.Point(11, 22)
        Me.Chk_StartUp.Name = "Chk_StartUp"
        Me.Chk_StartUp.Size = New System.Drawing.Size(50, 19)
        Me.Chk_StartUp.TabIndex = 0
        Me.Chk_StartUp.TabStop = False
        Me.Chk_StartUp.Text = "適用"
        Me.Chk_StartUp.UseVisualStyleBackColor = True
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(221, 277)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(30, 30)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 8
        Me.PictureBox3.TabStop = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.PictureBox1)
        Me.GroupBox4.Location = New System.Drawing.Point(120, 227)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(89, 80)
        Me.GroupBox4.TabIndex = 9
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "App Colors"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PictureBox1.Location = New System.Drawing.Point(15, 33)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(55, 27)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Chk_ClickThrough
        '
        Me.Chk_ClickThrough.AutoSize = True
        Me.Chk_ClickThrough.Checked = My.MySettings.Default.Click_Through
        Me.Chk_ClickThrough.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "Click_Through", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Chk_ClickThrough.Location = New System.Drawing.Point(11, 22)
        Me.Chk_ClickThrough.Name = "Chk_ClickThrough"
        Me.Chk_ClickThrough.Size = New System.Drawing.Size(50, 19)
        Me.Chk_ClickThrough.TabIndex = 0
        Me.Chk_ClickThrough.TabStop = False
        Me.Chk_ClickThrough.Text = "適用"
        Me.Chk_ClickThrough.UseVisualStyleBackColor = True
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(263, 315)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form2"
        Me.Text = "邪魔しない時計"
        CType(Me.Trb_Nomal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Trb_ClickT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Chk_ClickThrough As CheckBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Trb_Nomal As TrackBar
    Friend WithEvents Trb_ClickT As TrackBar
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Lbl_Nomal As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Lbl_ClickT As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Chk_StartUp As CheckBox
    Friend WithEvents PictureBox3 As PictureBox
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents PictureBox1 As PictureBox
End Class
