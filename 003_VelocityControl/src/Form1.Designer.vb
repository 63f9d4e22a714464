<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請勿使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.text_rpos = New System.Windows.Forms.TextBox
        Me.text_wpos = New System.Windows.Forms.TextBox
        Me.btn_initial = New System.Windows.Forms.Button
        Me.combo_motorid = New System.Windows.Forms.ComboBox
        Me.timer1 = New System.Windows.Forms.Timer
        Me.bar_rpos = New System.Windows.Forms.TrackBar
        Me.bar_wpos = New System.Windows.Forms.TrackBar
        Me.combo_baud = New System.Windows.Forms.ComboBox
        Me.combo_motortype = New System.Windows.Forms.ComboBox
        Me.combo_slot = New System.Windows.Forms.ComboBox
        Me.label4 = New System.Windows.Forms.Label
        Me.label3 = New System.Windows.Forms.Label
        Me.label2 = New System.Windows.Forms.Label
        Me.label1 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'text_rpos
        '
        Me.text_rpos.Location = New System.Drawing.Point(276, 234)
        Me.text_rpos.Name = "text_rpos"
        Me.text_rpos.ReadOnly = True
        Me.text_rpos.Size = New System.Drawing.Size(75, 23)
        Me.text_rpos.TabIndex = 42
        Me.text_rpos.Text = "0"
        '
        'text_wpos
        '
        Me.text_wpos.Location = New System.Drawing.Point(276, 169)
        Me.text_wpos.Name = "text_wpos"
        Me.text_wpos.ReadOnly = True
        Me.text_wpos.Size = New System.Drawing.Size(75, 23)
        Me.text_wpos.TabIndex = 41
        Me.text_wpos.Text = "0"
        '
        'btn_initial
        '
        Me.btn_initial.Location = New System.Drawing.Point(276, 19)
        Me.btn_initial.Name = "btn_initial"
        Me.btn_initial.Size = New System.Drawing.Size(75, 111)
        Me.btn_initial.TabIndex = 38
        Me.btn_initial.Text = "Initial"
        '
        'combo_motorid
        '
        Me.combo_motorid.Items.Add("001")
        Me.combo_motorid.Items.Add("002")
        Me.combo_motorid.Items.Add("003")
        Me.combo_motorid.Items.Add("004")
        Me.combo_motorid.Items.Add("005")
        Me.combo_motorid.Items.Add("006")
        Me.combo_motorid.Items.Add("007")
        Me.combo_motorid.Items.Add("008")
        Me.combo_motorid.Items.Add("009")
        Me.combo_motorid.Items.Add("010")
        Me.combo_motorid.Items.Add("011")
        Me.combo_motorid.Items.Add("012")
        Me.combo_motorid.Items.Add("013")
        Me.combo_motorid.Items.Add("014")
        Me.combo_motorid.Items.Add("015")
        Me.combo_motorid.Items.Add("016")
        Me.combo_motorid.Items.Add("017")
        Me.combo_motorid.Items.Add("018")
        Me.combo_motorid.Items.Add("019")
        Me.combo_motorid.Items.Add("020")
        Me.combo_motorid.Items.Add("021")
        Me.combo_motorid.Items.Add("022")
        Me.combo_motorid.Items.Add("023")
        Me.combo_motorid.Items.Add("024")
        Me.combo_motorid.Items.Add("025")
        Me.combo_motorid.Items.Add("026")
        Me.combo_motorid.Items.Add("027")
        Me.combo_motorid.Items.Add("028")
        Me.combo_motorid.Items.Add("029")
        Me.combo_motorid.Items.Add("030")
        Me.combo_motorid.Items.Add("031")
        Me.combo_motorid.Items.Add("032")
        Me.combo_motorid.Items.Add("033")
        Me.combo_motorid.Items.Add("034")
        Me.combo_motorid.Items.Add("035")
        Me.combo_motorid.Items.Add("036")
        Me.combo_motorid.Items.Add("037")
        Me.combo_motorid.Items.Add("038")
        Me.combo_motorid.Items.Add("039")
        Me.combo_motorid.Items.Add("040")
        Me.combo_motorid.Items.Add("041")
        Me.combo_motorid.Items.Add("042")
        Me.combo_motorid.Items.Add("043")
        Me.combo_motorid.Items.Add("044")
        Me.combo_motorid.Items.Add("045")
        Me.combo_motorid.Items.Add("046")
        Me.combo_motorid.Items.Add("047")
        Me.combo_motorid.Items.Add("048")
        Me.combo_motorid.Items.Add("049")
        Me.combo_motorid.Items.Add("050")
        Me.combo_motorid.Items.Add("051")
        Me.combo_motorid.Items.Add("052")
        Me.combo_motorid.Items.Add("053")
        Me.combo_motorid.Items.Add("054")
        Me.combo_motorid.Items.Add("055")
        Me.combo_motorid.Items.Add("056")
        Me.combo_motorid.Items.Add("057")
        Me.combo_motorid.Items.Add("058")
        Me.combo_motorid.Items.Add("059")
        Me.combo_motorid.Items.Add("060")
        Me.combo_motorid.Items.Add("061")
        Me.combo_motorid.Items.Add("062")
        Me.combo_motorid.Items.Add("063")
        Me.combo_motorid.Items.Add("064")
        Me.combo_motorid.Items.Add("065")
        Me.combo_motorid.Items.Add("066")
        Me.combo_motorid.Items.Add("067")
        Me.combo_motorid.Items.Add("068")
        Me.combo_motorid.Items.Add("069")
        Me.combo_motorid.Items.Add("070")
        Me.combo_motorid.Items.Add("071")
        Me.combo_motorid.Items.Add("072")
        Me.combo_motorid.Items.Add("073")
        Me.combo_motorid.Items.Add("074")
        Me.combo_motorid.Items.Add("075")
        Me.combo_motorid.Items.Add("076")
        Me.combo_motorid.Items.Add("077")
        Me.combo_motorid.Items.Add("078")
        Me.combo_motorid.Items.Add("079")
        Me.combo_motorid.Items.Add("080")
        Me.combo_motorid.Items.Add("081")
        Me.combo_motorid.Items.Add("082")
        Me.combo_motorid.Items.Add("083")
        Me.combo_motorid.Items.Add("084")
        Me.combo_motorid.Items.Add("085")
        Me.combo_motorid.Items.Add("086")
        Me.combo_motorid.Items.Add("087")
        Me.combo_motorid.Items.Add("088")
        Me.combo_motorid.Items.Add("089")
        Me.combo_motorid.Items.Add("090")
        Me.combo_motorid.Items.Add("091")
        Me.combo_motorid.Items.Add("092")
        Me.combo_motorid.Items.Add("093")
        Me.combo_motorid.Items.Add("094")
        Me.combo_motorid.Items.Add("095")
        Me.combo_motorid.Items.Add("096")
        Me.combo_motorid.Items.Add("097")
        Me.combo_motorid.Items.Add("098")
        Me.combo_motorid.Items.Add("099")
        Me.combo_motorid.Items.Add("100")
        Me.combo_motorid.Items.Add("101")
        Me.combo_motorid.Items.Add("102")
        Me.combo_motorid.Items.Add("103")
        Me.combo_motorid.Items.Add("104")
        Me.combo_motorid.Items.Add("105")
        Me.combo_motorid.Items.Add("106")
        Me.combo_motorid.Items.Add("107")
        Me.combo_motorid.Items.Add("108")
        Me.combo_motorid.Items.Add("109")
        Me.combo_motorid.Items.Add("110")
        Me.combo_motorid.Items.Add("111")
        Me.combo_motorid.Items.Add("112")
        Me.combo_motorid.Items.Add("113")
        Me.combo_motorid.Items.Add("114")
        Me.combo_motorid.Items.Add("115")
        Me.combo_motorid.Items.Add("116")
        Me.combo_motorid.Items.Add("117")
        Me.combo_motorid.Items.Add("118")
        Me.combo_motorid.Items.Add("119")
        Me.combo_motorid.Items.Add("120")
        Me.combo_motorid.Items.Add("121")
        Me.combo_motorid.Items.Add("122")
        Me.combo_motorid.Items.Add("123")
        Me.combo_motorid.Items.Add("124")
        Me.combo_motorid.Items.Add("125")
        Me.combo_motorid.Items.Add("126")
        Me.combo_motorid.Items.Add("127")
        Me.combo_motorid.Location = New System.Drawing.Point(120, 107)
        Me.combo_motorid.Name = "combo_motorid"
        Me.combo_motorid.Size = New System.Drawing.Size(74, 23)
        Me.combo_motorid.TabIndex = 34
        '
        'timer1
        '
        '
        'bar_rpos
        '
        Me.bar_rpos.Enabled = False
        Me.bar_rpos.Location = New System.Drawing.Point(11, 234)
        Me.bar_rpos.Maximum = 30000
        Me.bar_rpos.Minimum = -30000
        Me.bar_rpos.Name = "bar_rpos"
        Me.bar_rpos.Size = New System.Drawing.Size(259, 36)
        Me.bar_rpos.TabIndex = 40
        Me.bar_rpos.TickFrequency = 3000
        '
        'bar_wpos
        '
        Me.bar_wpos.Enabled = False
        Me.bar_wpos.Location = New System.Drawing.Point(11, 169)
        Me.bar_wpos.Maximum = 30000
        Me.bar_wpos.Minimum = -30000
        Me.bar_wpos.Name = "bar_wpos"
        Me.bar_wpos.Size = New System.Drawing.Size(259, 36)
        Me.bar_wpos.TabIndex = 39
        Me.bar_wpos.TickFrequency = 3000
        '
        'combo_baud
        '
        Me.combo_baud.Items.Add("    10 kbps")
        Me.combo_baud.Items.Add("    20 kbps")
        Me.combo_baud.Items.Add("    50 kbps")
        Me.combo_baud.Items.Add("  125 kbps")
        Me.combo_baud.Items.Add("  250 kbps")
        Me.combo_baud.Items.Add("  500 kbps")
        Me.combo_baud.Items.Add("  800 kbps")
        Me.combo_baud.Items.Add("1000 kbps")
        Me.combo_baud.Location = New System.Drawing.Point(11, 107)
        Me.combo_baud.Name = "combo_baud"
        Me.combo_baud.Size = New System.Drawing.Size(74, 23)
        Me.combo_baud.TabIndex = 37
        '
        'combo_motortype
        '
        Me.combo_motortype.Items.Add("General CiA 402 Motor")
        Me.combo_motortype.Items.Add("Delta ASDA-A2 Motor")
        Me.combo_motortype.Items.Add("SANYO R2 Motor")
        Me.combo_motortype.Items.Add("Schneider LXM23A Motor")
        Me.combo_motortype.Items.Add("FESTO CMMS-ST/CMMP-AS Motor")
        Me.combo_motortype.Location = New System.Drawing.Point(120, 40)
        Me.combo_motortype.Name = "combo_motortype"
        Me.combo_motortype.Size = New System.Drawing.Size(150, 23)
        Me.combo_motortype.TabIndex = 36
        '
        'combo_slot
        '
        Me.combo_slot.Items.Add(" Slot 0")
        Me.combo_slot.Items.Add(" Slot 1")
        Me.combo_slot.Items.Add(" Slot 2")
        Me.combo_slot.Items.Add(" Slot 3")
        Me.combo_slot.Items.Add(" Slot 4")
        Me.combo_slot.Items.Add(" Slot 5")
        Me.combo_slot.Items.Add(" Slot 6")
        Me.combo_slot.Items.Add(" Slot 7")
        Me.combo_slot.Items.Add(" Slot 8")
        Me.combo_slot.Location = New System.Drawing.Point(11, 40)
        Me.combo_slot.Name = "combo_slot"
        Me.combo_slot.Size = New System.Drawing.Size(74, 23)
        Me.combo_slot.TabIndex = 35
        '
        'label4
        '
        Me.label4.Location = New System.Drawing.Point(120, 86)
        Me.label4.Name = "label4"
        Me.label4.Size = New System.Drawing.Size(74, 18)
        Me.label4.Text = "Motor ID"
        '
        'label3
        '
        Me.label3.Location = New System.Drawing.Point(120, 19)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(74, 18)
        Me.label3.Text = "Motor Type"
        '
        'label2
        '
        Me.label2.Location = New System.Drawing.Point(11, 86)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(74, 18)
        Me.label2.Text = "CAN Baud"
        '
        'label1
        '
        Me.label1.Location = New System.Drawing.Point(11, 19)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(74, 18)
        Me.label1.Text = "Master Slot"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(362, 288)
        Me.Controls.Add(Me.text_rpos)
        Me.Controls.Add(Me.text_wpos)
        Me.Controls.Add(Me.btn_initial)
        Me.Controls.Add(Me.combo_motorid)
        Me.Controls.Add(Me.bar_rpos)
        Me.Controls.Add(Me.bar_wpos)
        Me.Controls.Add(Me.combo_baud)
        Me.Controls.Add(Me.combo_motortype)
        Me.Controls.Add(Me.combo_slot)
        Me.Controls.Add(Me.label4)
        Me.Controls.Add(Me.label3)
        Me.Controls.Add(Me.label2)
        Me.Controls.Add(Me.label1)
        Me.Name = "Form1"
        Me.Text = "Velocity Control"
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents text_rpos As System.Windows.Forms.TextBox
    Private WithEvents text_wpos As System.Windows.Forms.TextBox
    Private WithEvents btn_initial As System.Windows.Forms.Button
    Private WithEvents combo_motorid As System.Windows.Forms.ComboBox
    Private WithEvents timer1 As System.Windows.Forms.Timer
    Private WithEvents bar_rpos As System.Windows.Forms.TrackBar
    Private WithEvents bar_wpos As System.Windows.Forms.TrackBar
    Private WithEvents combo_baud As System.Windows.Forms.ComboBox
    Private WithEvents combo_motortype As System.Windows.Forms.ComboBox
    Private WithEvents combo_slot As System.Windows.Forms.ComboBox
    Private WithEvents label4 As System.Windows.Forms.Label
    Private WithEvents label3 As System.Windows.Forms.Label
    Private WithEvents label2 As System.Windows.Forms.Label
    Private WithEvents label1 As System.Windows.Forms.Label

End Class
