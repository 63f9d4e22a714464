<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private WithEvents text_rpos As System.Windows.Forms.TextBox
    Private WithEvents text_wpos As System.Windows.Forms.TextBox
    Private WithEvents btn_initial As System.Windows.Forms.Button
    Private WithEvents combo_motorid As System.Windows.Forms.ComboBox
    Private WithEvents bar_rpos As System.Windows.Forms.TrackBar
    Private WithEvents bar_wpos As System.Windows.Forms.TrackBar
    Private WithEvents combo_slot As System.Windows.Forms.ComboBox
    Private WithEvents label4 As System.Windows.Forms.Label
    Private WithEvents label3 As System.Windows.Forms.Label
    Private WithEvents timer1 As System.Windows.Forms.Timer
    Private WithEvents combo_baud As System.Windows.Forms.ComboBox
    Private WithEvents combo_motortype As System.Windows.Forms.ComboBox
    Private WithEvents label2 As System.Windows.Forms.Label
    Private WithEvents label1 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.text_rpos = New System.Windows.Forms.TextBox()
        Me.text_wpos = New System.Windows.Forms.TextBox()
        Me.btn_initial = New System.Windows.Forms.Button()
        Me.combo_motorid = New System.Windows.Forms.ComboBox()
        Me.bar_rpos = New System.Windows.Forms.TrackBar()
        Me.bar_wpos = New System.Windows.Forms.TrackBar()
        Me.combo_slot = New System.Windows.Forms.ComboBox()
        Me.label4 = New System.Windows.Forms.Label()
        Me.label3 = New System.Windows.Forms.Label()
        Me.timer1 = New System.Windows.Forms.Timer()
        Me.combo_baud = New System.Windows.Forms.ComboBox()
        Me.combo_motortype = New System.Windows.Forms.ComboBox()
        Me.label2 = New System.Windows.Forms.Label()
        Me.label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'text_rpos
        '
        Me.text_rpos.Location = New System.Drawing.Point(276, 234)
        Me.text_rpos.Name = "text_rpos"
        Me.text_rpos.ReadOnly = True
        Me.text_rpos.Size = New System.Drawing.Size(75, 23)
        Me.text_rpos.TabIndex = 55
        Me.text_rpos.Text = "0"
        '
        'text_wpos
        '
        Me.text_wpos.Location = New System.Drawing.Point(276, 169)
        Me.text_wpos.Name = "text_wpos"
        Me.text_wpos.ReadOnly = True
        Me.text_wpos.Size = New System.Drawing.Size(75, 23)
        Me.text_wpos.TabIndex = 54
        Me.text_wpos.Text = "0"
        '
        'btn_initial
        '
        Me.btn_initial.Location = New System.Drawing.Point(276, 19)
        Me.btn_initial.Name = "btn_initial"
        Me.btn_initial.Size = New System.Drawing.Size(75, 111)
        Me.btn_initial.TabIndex = 51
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
        Me.combo_motorid.TabIndex = 47
        '
        'bar_rpos
        '
        Me.bar_rpos.Enabled = False
        Me.bar_rpos.Location = New System.Drawing.Point(11, 234)
        Me.bar_rpos.Maximum = 100
        Me.bar_rpos.Minimum = -100
        Me.bar_rpos.Name = "bar_rpos"
        Me.bar_rpos.Size = New System.Drawing.Size(259, 36)
        Me.bar_rpos.TabIndex = 53
        Me.bar_rpos.TickFrequency = 5
        '
        'bar_wpos
        '
        Me.bar_wpos.Enabled = False
        Me.bar_wpos.Location = New System.Drawing.Point(11, 169)
        Me.bar_wpos.Maximum = 100
        Me.bar_wpos.Minimum = -100
        Me.bar_wpos.Name = "bar_wpos"
        Me.bar_wpos.Size = New System.Drawing.Size(259, 36)
        Me.bar_wpos.TabIndex = 52
        Me.bar_wpos.TickFrequency = 5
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
        Me.combo_slot.TabIndex = 48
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
        Me.combo_baud.TabIndex = 50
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
        Me.combo_motortype.TabIndex = 49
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
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0F, 96.0F)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(362, 288)
        Me.Controls.Add(Me.text_rpos)
        Me.Controls.Add(Me.text_wpos)
        Me.Controls.Add(Me.btn_initial)
        Me.Controls.Add(Me.combo_motorid)
        Me.Controls.Add(Me.bar_rpos)
        Me.Controls.Add(Me.bar_wpos)
        Me.Controls.Add(Me.combo_slot)
        Me.Controls.Add(Me.label4)
        Me.Controls.Add(Me.label3)
        Me.Controls.Add(Me.combo_baud)
        Me.Controls.Add(Me.combo_motortype)
        Me.Controls.Add(Me.label2)
        Me.Controls.Add(Me.label1)
        Me.Name = "Form1"
        Me.Text = "Torque Control"
        Me.ResumeLayout(False)

    End Sub

End Class
