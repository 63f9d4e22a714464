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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lab_status3 = New System.Windows.Forms.Label()
        Me.lab_status2 = New System.Windows.Forms.Label()
        Me.lab_status1 = New System.Windows.Forms.Label()
        Me.label10 = New System.Windows.Forms.Label()
        Me.btn_move = New System.Windows.Forms.Button()
        Me.text_wpos3 = New System.Windows.Forms.TextBox()
        Me.label9 = New System.Windows.Forms.Label()
        Me.bar_wpos3 = New System.Windows.Forms.TrackBar()
        Me.bar_wpos2 = New System.Windows.Forms.TrackBar()
        Me.timer1 = New System.Windows.Forms.Timer()
        Me.text_wpos2 = New System.Windows.Forms.TextBox()
        Me.text_wpos1 = New System.Windows.Forms.TextBox()
        Me.label8 = New System.Windows.Forms.Label()
        Me.label7 = New System.Windows.Forms.Label()
        Me.bar_wpos1 = New System.Windows.Forms.TrackBar()
        Me.btn_initial = New System.Windows.Forms.Button()
        Me.combo_motorid3 = New System.Windows.Forms.ComboBox()
        Me.combo_motorid2 = New System.Windows.Forms.ComboBox()
        Me.combo_motorid1 = New System.Windows.Forms.ComboBox()
        Me.combo_baud = New System.Windows.Forms.ComboBox()
        Me.combo_motortype = New System.Windows.Forms.ComboBox()
        Me.combo_slot = New System.Windows.Forms.ComboBox()
        Me.label6 = New System.Windows.Forms.Label()
        Me.label3 = New System.Windows.Forms.Label()
        Me.label2 = New System.Windows.Forms.Label()
        Me.label5 = New System.Windows.Forms.Label()
        Me.label4 = New System.Windows.Forms.Label()
        Me.label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lab_status3
        '
        Me.lab_status3.Location = New System.Drawing.Point(273, 255)
        Me.lab_status3.Name = "lab_status3"
        Me.lab_status3.Size = New System.Drawing.Size(107, 26)
        Me.lab_status3.Text = "Motor 3 Status"
        '
        'lab_status2
        '
        Me.lab_status2.Location = New System.Drawing.Point(167, 255)
        Me.lab_status2.Name = "lab_status2"
        Me.lab_status2.Size = New System.Drawing.Size(107, 26)
        Me.lab_status2.Text = "Motor 2 Status"
        '
        'lab_status1
        '
        Me.lab_status1.Location = New System.Drawing.Point(59, 255)
        Me.lab_status1.Name = "lab_status1"
        Me.lab_status1.Size = New System.Drawing.Size(107, 26)
        Me.lab_status1.Text = "Motor 1 Status"
        '
        'label10
        '
        Me.label10.Location = New System.Drawing.Point(8, 255)
        Me.label10.Name = "label10"
        Me.label10.Size = New System.Drawing.Size(45, 26)
        Me.label10.Text = "Status"
        '
        'btn_move
        '
        Me.btn_move.Location = New System.Drawing.Point(386, 242)
        Me.btn_move.Name = "btn_move"
        Me.btn_move.Size = New System.Drawing.Size(75, 39)
        Me.btn_move.TabIndex = 69
        Me.btn_move.Text = "Start Move"
        '
        'text_wpos3
        '
        Me.text_wpos3.Location = New System.Drawing.Point(386, 203)
        Me.text_wpos3.Name = "text_wpos3"
        Me.text_wpos3.ReadOnly = True
        Me.text_wpos3.Size = New System.Drawing.Size(75, 23)
        Me.text_wpos3.TabIndex = 68
        Me.text_wpos3.Text = "0"
        '
        'label9
        '
        Me.label9.Location = New System.Drawing.Point(12, 207)
        Me.label9.Name = "label9"
        Me.label9.Size = New System.Drawing.Size(103, 19)
        Me.label9.Text = "Motor 3 Position"
        '
        'bar_wpos3
        '
        Me.bar_wpos3.Enabled = False
        Me.bar_wpos3.Location = New System.Drawing.Point(121, 190)
        Me.bar_wpos3.Maximum = 32767
        Me.bar_wpos3.Minimum = -32768
        Me.bar_wpos3.Name = "bar_wpos3"
        Me.bar_wpos3.Size = New System.Drawing.Size(259, 36)
        Me.bar_wpos3.TabIndex = 65
        Me.bar_wpos3.TickFrequency = 2048
        '
        'bar_wpos2
        '
        Me.bar_wpos2.Enabled = False
        Me.bar_wpos2.Location = New System.Drawing.Point(121, 148)
        Me.bar_wpos2.Maximum = 32767
        Me.bar_wpos2.Minimum = -32768
        Me.bar_wpos2.Name = "bar_wpos2"
        Me.bar_wpos2.Size = New System.Drawing.Size(259, 36)
        Me.bar_wpos2.TabIndex = 64
        Me.bar_wpos2.TickFrequency = 2048
        '
        'text_wpos2
        '
        Me.text_wpos2.Location = New System.Drawing.Point(386, 161)
        Me.text_wpos2.Name = "text_wpos2"
        Me.text_wpos2.ReadOnly = True
        Me.text_wpos2.Size = New System.Drawing.Size(75, 23)
        Me.text_wpos2.TabIndex = 67
        Me.text_wpos2.Text = "0"
        '
        'text_wpos1
        '
        Me.text_wpos1.Location = New System.Drawing.Point(386, 119)
        Me.text_wpos1.Name = "text_wpos1"
        Me.text_wpos1.ReadOnly = True
        Me.text_wpos1.Size = New System.Drawing.Size(75, 23)
        Me.text_wpos1.TabIndex = 66
        Me.text_wpos1.Text = "0"
        '
        'label8
        '
        Me.label8.Location = New System.Drawing.Point(12, 165)
        Me.label8.Name = "label8"
        Me.label8.Size = New System.Drawing.Size(103, 19)
        Me.label8.Text = "Motor 2 Position"
        '
        'label7
        '
        Me.label7.Location = New System.Drawing.Point(12, 123)
        Me.label7.Name = "label7"
        Me.label7.Size = New System.Drawing.Size(103, 19)
        Me.label7.Text = "Motor 1 Position"
        '
        'bar_wpos1
        '
        Me.bar_wpos1.Enabled = False
        Me.bar_wpos1.Location = New System.Drawing.Point(121, 106)
        Me.bar_wpos1.Maximum = 32767
        Me.bar_wpos1.Minimum = -32768
        Me.bar_wpos1.Name = "bar_wpos1"
        Me.bar_wpos1.Size = New System.Drawing.Size(259, 36)
        Me.bar_wpos1.TabIndex = 63
        Me.bar_wpos1.TickFrequency = 2048
        '
        'btn_initial
        '
        Me.btn_initial.Location = New System.Drawing.Point(414, 9)
        Me.btn_initial.Name = "btn_initial"
        Me.btn_initial.Size = New System.Drawing.Size(75, 82)
        Me.btn_initial.TabIndex = 62
        Me.btn_initial.Text = "Initial"
        '
        'combo_motorid3
        '
        Me.combo_motorid3.Items.Add("001")
        Me.combo_motorid3.Items.Add("002")
        Me.combo_motorid3.Items.Add("003")
        Me.combo_motorid3.Items.Add("004")
        Me.combo_motorid3.Items.Add("005")
        Me.combo_motorid3.Items.Add("006")
        Me.combo_motorid3.Items.Add("007")
        Me.combo_motorid3.Items.Add("008")
        Me.combo_motorid3.Items.Add("009")
        Me.combo_motorid3.Items.Add("010")
        Me.combo_motorid3.Items.Add("011")
        Me.combo_motorid3.Items.Add("012")
        Me.combo_motorid3.Items.Add("013")
        Me.combo_motorid3.Items.Add("014")
        Me.combo_motorid3.Items.Add("015")
        Me.combo_motorid3.Items.Add("016")
        Me.combo_motorid3.Items.Add("017")
        Me.combo_motorid3.Items.Add("018")
        Me.combo_motorid3.Items.Add("019")
        Me.combo_motorid3.Items.Add("020")
        Me.combo_motorid3.Items.Add("021")
        Me.combo_motorid3.Items.Add("022")
        Me.combo_motorid3.Items.Add("023")
        Me.combo_motorid3.Items.Add("024")
        Me.combo_motorid3.Items.Add("025")
        Me.combo_motorid3.Items.Add("026")
        Me.combo_motorid3.Items.Add("027")
        Me.combo_motorid3.Items.Add("028")
        Me.combo_motorid3.Items.Add("029")
        Me.combo_motorid3.Items.Add("030")
        Me.combo_motorid3.Items.Add("031")
        Me.combo_motorid3.Items.Add("032")
        Me.combo_motorid3.Items.Add("033")
        Me.combo_motorid3.Items.Add("034")
        Me.combo_motorid3.Items.Add("035")
        Me.combo_motorid3.Items.Add("036")
        Me.combo_motorid3.Items.Add("037")
        Me.combo_motorid3.Items.Add("038")
        Me.combo_motorid3.Items.Add("039")
        Me.combo_motorid3.Items.Add("040")
        Me.combo_motorid3.Items.Add("041")
        Me.combo_motorid3.Items.Add("042")
        Me.combo_motorid3.Items.Add("043")
        Me.combo_motorid3.Items.Add("044")
        Me.combo_motorid3.Items.Add("045")
        Me.combo_motorid3.Items.Add("046")
        Me.combo_motorid3.Items.Add("047")
        Me.combo_motorid3.Items.Add("048")
        Me.combo_motorid3.Items.Add("049")
        Me.combo_motorid3.Items.Add("050")
        Me.combo_motorid3.Items.Add("051")
        Me.combo_motorid3.Items.Add("052")
        Me.combo_motorid3.Items.Add("053")
        Me.combo_motorid3.Items.Add("054")
        Me.combo_motorid3.Items.Add("055")
        Me.combo_motorid3.Items.Add("056")
        Me.combo_motorid3.Items.Add("057")
        Me.combo_motorid3.Items.Add("058")
        Me.combo_motorid3.Items.Add("059")
        Me.combo_motorid3.Items.Add("060")
        Me.combo_motorid3.Items.Add("061")
        Me.combo_motorid3.Items.Add("062")
        Me.combo_motorid3.Items.Add("063")
        Me.combo_motorid3.Items.Add("064")
        Me.combo_motorid3.Items.Add("065")
        Me.combo_motorid3.Items.Add("066")
        Me.combo_motorid3.Items.Add("067")
        Me.combo_motorid3.Items.Add("068")
        Me.combo_motorid3.Items.Add("069")
        Me.combo_motorid3.Items.Add("070")
        Me.combo_motorid3.Items.Add("071")
        Me.combo_motorid3.Items.Add("072")
        Me.combo_motorid3.Items.Add("073")
        Me.combo_motorid3.Items.Add("074")
        Me.combo_motorid3.Items.Add("075")
        Me.combo_motorid3.Items.Add("076")
        Me.combo_motorid3.Items.Add("077")
        Me.combo_motorid3.Items.Add("078")
        Me.combo_motorid3.Items.Add("079")
        Me.combo_motorid3.Items.Add("080")
        Me.combo_motorid3.Items.Add("081")
        Me.combo_motorid3.Items.Add("082")
        Me.combo_motorid3.Items.Add("083")
        Me.combo_motorid3.Items.Add("084")
        Me.combo_motorid3.Items.Add("085")
        Me.combo_motorid3.Items.Add("086")
        Me.combo_motorid3.Items.Add("087")
        Me.combo_motorid3.Items.Add("088")
        Me.combo_motorid3.Items.Add("089")
        Me.combo_motorid3.Items.Add("090")
        Me.combo_motorid3.Items.Add("091")
        Me.combo_motorid3.Items.Add("092")
        Me.combo_motorid3.Items.Add("093")
        Me.combo_motorid3.Items.Add("094")
        Me.combo_motorid3.Items.Add("095")
        Me.combo_motorid3.Items.Add("096")
        Me.combo_motorid3.Items.Add("097")
        Me.combo_motorid3.Items.Add("098")
        Me.combo_motorid3.Items.Add("099")
        Me.combo_motorid3.Items.Add("100")
        Me.combo_motorid3.Items.Add("101")
        Me.combo_motorid3.Items.Add("102")
        Me.combo_motorid3.Items.Add("103")
        Me.combo_motorid3.Items.Add("104")
        Me.combo_motorid3.Items.Add("105")
        Me.combo_motorid3.Items.Add("106")
        Me.combo_motorid3.Items.Add("107")
        Me.combo_motorid3.Items.Add("108")
        Me.combo_motorid3.Items.Add("109")
        Me.combo_motorid3.Items.Add("110")
        Me.combo_motorid3.Items.Add("111")
        Me.combo_motorid3.Items.Add("112")
        Me.combo_motorid3.Items.Add("113")
        Me.combo_motorid3.Items.Add("114")
        Me.combo_motorid3.Items.Add("115")
        Me.combo_motorid3.Items.Add("116")
        Me.combo_motorid3.Items.Add("117")
        Me.combo_motorid3.Items.Add("118")
        Me.combo_motorid3.Items.Add("119")
        Me.combo_motorid3.Items.Add("120")
        Me.combo_motorid3.Items.Add("121")
        Me.combo_motorid3.Items.Add("122")
        Me.combo_motorid3.Items.Add("123")
        Me.combo_motorid3.Items.Add("124")
        Me.combo_motorid3.Items.Add("125")
        Me.combo_motorid3.Items.Add("126")
        Me.combo_motorid3.Items.Add("127")
        Me.combo_motorid3.Location = New System.Drawing.Point(334, 68)
        Me.combo_motorid3.Name = "combo_motorid3"
        Me.combo_motorid3.Size = New System.Drawing.Size(74, 23)
        Me.combo_motorid3.TabIndex = 61
        '
        'combo_motorid2
        '
        Me.combo_motorid2.Items.Add("001")
        Me.combo_motorid2.Items.Add("002")
        Me.combo_motorid2.Items.Add("003")
        Me.combo_motorid2.Items.Add("004")
        Me.combo_motorid2.Items.Add("005")
        Me.combo_motorid2.Items.Add("006")
        Me.combo_motorid2.Items.Add("007")
        Me.combo_motorid2.Items.Add("008")
        Me.combo_motorid2.Items.Add("009")
        Me.combo_motorid2.Items.Add("010")
        Me.combo_motorid2.Items.Add("011")
        Me.combo_motorid2.Items.Add("012")
        Me.combo_motorid2.Items.Add("013")
        Me.combo_motorid2.Items.Add("014")
        Me.combo_motorid2.Items.Add("015")
        Me.combo_motorid2.Items.Add("016")
        Me.combo_motorid2.Items.Add("017")
        Me.combo_motorid2.Items.Add("018")
        Me.combo_motorid2.Items.Add("019")
        Me.combo_motorid2.Items.Add("020")
        Me.combo_motorid2.Items.Add("021")
        Me.combo_motorid2.Items.Add("022")
        Me.combo_motorid2.Items.Add("023")
        Me.combo_motorid2.Items.Add("024")
        Me.combo_motorid2.Items.Add("025")
        Me.combo_motorid2.Items.Add("026")
        Me.combo_motorid2.Items.Add("027")
        Me.combo_motorid2.Items.Add("028")
        Me.combo_motorid2.Items.Add("029")
        Me.combo_motorid2.Items.Add("030")
        Me.combo_motorid2.Items.Add("031")
        Me.combo_motorid2.Items.Add("032")
        Me.combo_motorid2.Items.Add("033")
        Me.combo_motorid2.Items.Add("034")
        Me.combo_motorid2.Items.Add("035")
        Me.combo_motorid2.Items.Add("036")
        Me.combo_motorid2.Items.Add("037")
        Me.combo_motorid2.Items.Add("038")
        Me.combo_motorid2.Items.Add("039")
        Me.combo_motorid2.Items.Add("040")
        Me.combo_motorid2.Items.Add("041")
        Me.combo_motorid2.Items.Add("042")
        Me.combo_motorid2.Items.Add("043")
        Me.combo_motorid2.Items.Add("044")
        Me.combo_motorid2.Items.Add("045")
        Me.combo_motorid2.Items.Add("046")
        Me.combo_motorid2.Items.Add("047")
        Me.combo_motorid2.Items.Add("048")
        Me.combo_motorid2.Items.Add("049")
        Me.combo_motorid2.Items.Add("050")
        Me.combo_motorid2.Items.Add("051")
        Me.combo_motorid2.Items.Add("052")
        Me.combo_motorid2.Items.Add("053")
        Me.combo_motorid2.Items.Add("054")
        Me.combo_motorid2.Items.Add("055")
        Me.combo_motorid2.Items.Add("056")
        Me.combo_motorid2.Items.Add("057")
        Me.combo_motorid2.Items.Add("058")
        Me.combo_motorid2.Items.Add("059")
        Me.combo_motorid2.Items.Add("060")
        Me.combo_motorid2.Items.Add("061")
        Me.combo_motorid2.Items.Add("062")
        Me.combo_motorid2.Items.Add("063")
        Me.combo_motorid2.Items.Add("064")
        Me.combo_motorid2.Items.Add("065")
        Me.combo_motorid2.Items.Add("066")
        Me.combo_motorid2.Items.Add("067")
        Me.combo_motorid2.Items.Add("068")
        Me.combo_motorid2.Items.Add("069")
        Me.combo_motorid2.Items.Add("070")
        Me.combo_motorid2.Items.Add("071")
        Me.combo_motorid2.Items.Add("072")
        Me.combo_motorid2.Items.Add("073")
        Me.combo_motorid2.Items.Add("074")
        Me.combo_motorid2.Items.Add("075")
        Me.combo_motorid2.Items.Add("076")
        Me.combo_motorid2.Items.Add("077")
        Me.combo_motorid2.Items.Add("078")
        Me.combo_motorid2.Items.Add("079")
        Me.combo_motorid2.Items.Add("080")
        Me.combo_motorid2.Items.Add("081")
        Me.combo_motorid2.Items.Add("082")
        Me.combo_motorid2.Items.Add("083")
        Me.combo_motorid2.Items.Add("084")
        Me.combo_motorid2.Items.Add("085")
        Me.combo_motorid2.Items.Add("086")
        Me.combo_motorid2.Items.Add("087")
        Me.combo_motorid2.Items.Add("088")
        Me.combo_motorid2.Items.Add("089")
        Me.combo_motorid2.Items.Add("090")
        Me.combo_motorid2.Items.Add("091")
        Me.combo_motorid2.Items.Add("092")
        Me.combo_motorid2.Items.Add("093")
        Me.combo_motorid2.Items.Add("094")
        Me.combo_motorid2.Items.Add("095")
        Me.combo_motorid2.Items.Add("096")
        Me.combo_motorid2.Items.Add("097")
        Me.combo_motorid2.Items.Add("098")
        Me.combo_motorid2.Items.Add("099")
        Me.combo_motorid2.Items.Add("100")
        Me.combo_motorid2.Items.Add("101")
        Me.combo_motorid2.Items.Add("102")
        Me.combo_motorid2.Items.Add("103")
        Me.combo_motorid2.Items.Add("104")
        Me.combo_motorid2.Items.Add("105")
        Me.combo_motorid2.Items.Add("106")
        Me.combo_motorid2.Items.Add("107")
        Me.combo_motorid2.Items.Add("108")
        Me.combo_motorid2.Items.Add("109")
        Me.combo_motorid2.Items.Add("110")
        Me.combo_motorid2.Items.Add("111")
        Me.combo_motorid2.Items.Add("112")
        Me.combo_motorid2.Items.Add("113")
        Me.combo_motorid2.Items.Add("114")
        Me.combo_motorid2.Items.Add("115")
        Me.combo_motorid2.Items.Add("116")
        Me.combo_motorid2.Items.Add("117")
        Me.combo_motorid2.Items.Add("118")
        Me.combo_motorid2.Items.Add("119")
        Me.combo_motorid2.Items.Add("120")
        Me.combo_motorid2.Items.Add("121")
        Me.combo_motorid2.Items.Add("122")
        Me.combo_motorid2.Items.Add("123")
        Me.combo_motorid2.Items.Add("124")
        Me.combo_motorid2.Items.Add("125")
        Me.combo_motorid2.Items.Add("126")
        Me.combo_motorid2.Items.Add("127")
        Me.combo_motorid2.Location = New System.Drawing.Point(254, 68)
        Me.combo_motorid2.Name = "combo_motorid2"
        Me.combo_motorid2.Size = New System.Drawing.Size(74, 23)
        Me.combo_motorid2.TabIndex = 60
        '
        'combo_motorid1
        '
        Me.combo_motorid1.Items.Add("001")
        Me.combo_motorid1.Items.Add("002")
        Me.combo_motorid1.Items.Add("003")
        Me.combo_motorid1.Items.Add("004")
        Me.combo_motorid1.Items.Add("005")
        Me.combo_motorid1.Items.Add("006")
        Me.combo_motorid1.Items.Add("007")
        Me.combo_motorid1.Items.Add("008")
        Me.combo_motorid1.Items.Add("009")
        Me.combo_motorid1.Items.Add("010")
        Me.combo_motorid1.Items.Add("011")
        Me.combo_motorid1.Items.Add("012")
        Me.combo_motorid1.Items.Add("013")
        Me.combo_motorid1.Items.Add("014")
        Me.combo_motorid1.Items.Add("015")
        Me.combo_motorid1.Items.Add("016")
        Me.combo_motorid1.Items.Add("017")
        Me.combo_motorid1.Items.Add("018")
        Me.combo_motorid1.Items.Add("019")
        Me.combo_motorid1.Items.Add("020")
        Me.combo_motorid1.Items.Add("021")
        Me.combo_motorid1.Items.Add("022")
        Me.combo_motorid1.Items.Add("023")
        Me.combo_motorid1.Items.Add("024")
        Me.combo_motorid1.Items.Add("025")
        Me.combo_motorid1.Items.Add("026")
        Me.combo_motorid1.Items.Add("027")
        Me.combo_motorid1.Items.Add("028")
        Me.combo_motorid1.Items.Add("029")
        Me.combo_motorid1.Items.Add("030")
        Me.combo_motorid1.Items.Add("031")
        Me.combo_motorid1.Items.Add("032")
        Me.combo_motorid1.Items.Add("033")
        Me.combo_motorid1.Items.Add("034")
        Me.combo_motorid1.Items.Add("035")
        Me.combo_motorid1.Items.Add("036")
        Me.combo_motorid1.Items.Add("037")
        Me.combo_motorid1.Items.Add("038")
        Me.combo_motorid1.Items.Add("039")
        Me.combo_motorid1.Items.Add("040")
        Me.combo_motorid1.Items.Add("041")
        Me.combo_motorid1.Items.Add("042")
        Me.combo_motorid1.Items.Add("043")
        Me.combo_motorid1.Items.Add("044")
        Me.combo_motorid1.Items.Add("045")
        Me.combo_motorid1.Items.Add("046")
        Me.combo_motorid1.Items.Add("047")
        Me.combo_motorid1.Items.Add("048")
        Me.combo_motorid1.Items.Add("049")
        Me.combo_motorid1.Items.Add("050")
        Me.combo_motorid1.Items.Add("051")
        Me.combo_motorid1.Items.Add("052")
        Me.combo_motorid1.Items.Add("053")
        Me.combo_motorid1.Items.Add("054")
        Me.combo_motorid1.Items.Add("055")
        Me.combo_motorid1.Items.Add("056")
        Me.combo_motorid1.Items.Add("057")
        Me.combo_motorid1.Items.Add("058")
        Me.combo_motorid1.Items.Add("059")
        Me.combo_motorid1.Items.Add("060")
        Me.combo_motorid1.Items.Add("061")
        Me.combo_motorid1.Items.Add("062")
        Me.combo_motorid1.Items.Add("063")
        Me.combo_motorid1.Items.Add("064")
        Me.combo_motorid1.Items.Add("065")
        Me.combo_motorid1.Items.Add("066")
        Me.combo_motorid1.Items.Add("067")
        Me.combo_motorid1.Items.Add("068")
        Me.combo_motorid1.Items.Add("069")
        Me.combo_motorid1.Items.Add("070")
        Me.combo_motorid1.Items.Add("071")
        Me.combo_motorid1.Items.Add("072")
        Me.combo_motorid1.Items.Add("073")
        Me.combo_motorid1.Items.Add("074")
        Me.combo_motorid1.Items.Add("075")
        Me.combo_motorid1.Items.Add("076")
        Me.combo_motorid1.Items.Add("077")
        Me.combo_motorid1.Items.Add("078")
        Me.combo_motorid1.Items.Add("079")
        Me.combo_motorid1.Items.Add("080")
        Me.combo_motorid1.Items.Add("081")
        Me.combo_motorid1.Items.Add("082")
        Me.combo_motorid1.Items.Add("083")
        Me.combo_motorid1.Items.Add("084")
        Me.combo_motorid1.Items.Add("085")
        Me.combo_motorid1.Items.Add("086")
        Me.combo_motorid1.Items.Add("087")
        Me.combo_motorid1.Items.Add("088")
        Me.combo_motorid1.Items.Add("089")
        Me.combo_motorid1.Items.Add("090")
        Me.combo_motorid1.Items.Add("091")
        Me.combo_motorid1.Items.Add("092")
        Me.combo_motorid1.Items.Add("093")
        Me.combo_motorid1.Items.Add("094")
        Me.combo_motorid1.Items.Add("095")
        Me.combo_motorid1.Items.Add("096")
        Me.combo_motorid1.Items.Add("097")
        Me.combo_motorid1.Items.Add("098")
        Me.combo_motorid1.Items.Add("099")
        Me.combo_motorid1.Items.Add("100")
        Me.combo_motorid1.Items.Add("101")
        Me.combo_motorid1.Items.Add("102")
        Me.combo_motorid1.Items.Add("103")
        Me.combo_motorid1.Items.Add("104")
        Me.combo_motorid1.Items.Add("105")
        Me.combo_motorid1.Items.Add("106")
        Me.combo_motorid1.Items.Add("107")
        Me.combo_motorid1.Items.Add("108")
        Me.combo_motorid1.Items.Add("109")
        Me.combo_motorid1.Items.Add("110")
        Me.combo_motorid1.Items.Add("111")
        Me.combo_motorid1.Items.Add("112")
        Me.combo_motorid1.Items.Add("113")
        Me.combo_motorid1.Items.Add("114")
        Me.combo_motorid1.Items.Add("115")
        Me.combo_motorid1.Items.Add("116")
        Me.combo_motorid1.Items.Add("117")
        Me.combo_motorid1.Items.Add("118")
        Me.combo_motorid1.Items.Add("119")
        Me.combo_motorid1.Items.Add("120")
        Me.combo_motorid1.Items.Add("121")
        Me.combo_motorid1.Items.Add("122")
        Me.combo_motorid1.Items.Add("123")
        Me.combo_motorid1.Items.Add("124")
        Me.combo_motorid1.Items.Add("125")
        Me.combo_motorid1.Items.Add("126")
        Me.combo_motorid1.Items.Add("127")
        Me.combo_motorid1.Location = New System.Drawing.Point(174, 68)
        Me.combo_motorid1.Name = "combo_motorid1"
        Me.combo_motorid1.Size = New System.Drawing.Size(74, 23)
        Me.combo_motorid1.TabIndex = 59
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
        Me.combo_baud.Location = New System.Drawing.Point(88, 68)
        Me.combo_baud.Name = "combo_baud"
        Me.combo_baud.Size = New System.Drawing.Size(74, 23)
        Me.combo_baud.TabIndex = 58
        '
        'combo_motortype
        '
        Me.combo_motortype.Items.Add("General CiA 402 Motor")
        Me.combo_motortype.Items.Add("Delta ASDA-A2 Motor")
        Me.combo_motortype.Items.Add("SANYO R2 Motor")
        Me.combo_motortype.Items.Add("Schneider LXM23A Motor")
        Me.combo_motortype.Items.Add("FESTO CMMS-ST/CMMP-AS Motor")
        Me.combo_motortype.Location = New System.Drawing.Point(258, 9)
        Me.combo_motortype.Name = "combo_motortype"
        Me.combo_motortype.Size = New System.Drawing.Size(150, 23)
        Me.combo_motortype.TabIndex = 57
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
        Me.combo_slot.Location = New System.Drawing.Point(88, 9)
        Me.combo_slot.Name = "combo_slot"
        Me.combo_slot.Size = New System.Drawing.Size(74, 23)
        Me.combo_slot.TabIndex = 56
        '
        'label6
        '
        Me.label6.Location = New System.Drawing.Point(8, 14)
        Me.label6.Name = "label6"
        Me.label6.Size = New System.Drawing.Size(74, 18)
        Me.label6.Text = "Master Slot"
        '
        'label3
        '
        Me.label3.Location = New System.Drawing.Point(334, 46)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(70, 19)
        Me.label3.Text = "Motor 3 ID"
        '
        'label2
        '
        Me.label2.Location = New System.Drawing.Point(254, 46)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(70, 19)
        Me.label2.Text = "Motor 2 ID"
        '
        'label5
        '
        Me.label5.Location = New System.Drawing.Point(17, 72)
        Me.label5.Name = "label5"
        Me.label5.Size = New System.Drawing.Size(65, 19)
        Me.label5.Text = "CAN Baud"
        '
        'label4
        '
        Me.label4.Location = New System.Drawing.Point(178, 13)
        Me.label4.Name = "label4"
        Me.label4.Size = New System.Drawing.Size(74, 19)
        Me.label4.Text = "Motor Type"
        '
        'label1
        '
        Me.label1.Location = New System.Drawing.Point(178, 46)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(70, 19)
        Me.label1.Text = "Motor 1 ID"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(497, 290)
        Me.Controls.Add(Me.lab_status3)
        Me.Controls.Add(Me.lab_status2)
        Me.Controls.Add(Me.lab_status1)
        Me.Controls.Add(Me.label10)
        Me.Controls.Add(Me.btn_move)
        Me.Controls.Add(Me.text_wpos3)
        Me.Controls.Add(Me.label9)
        Me.Controls.Add(Me.bar_wpos3)
        Me.Controls.Add(Me.bar_wpos2)
        Me.Controls.Add(Me.text_wpos2)
        Me.Controls.Add(Me.text_wpos1)
        Me.Controls.Add(Me.label8)
        Me.Controls.Add(Me.label7)
        Me.Controls.Add(Me.bar_wpos1)
        Me.Controls.Add(Me.btn_initial)
        Me.Controls.Add(Me.combo_motorid3)
        Me.Controls.Add(Me.combo_motorid2)
        Me.Controls.Add(Me.combo_motorid1)
        Me.Controls.Add(Me.combo_baud)
        Me.Controls.Add(Me.combo_motortype)
        Me.Controls.Add(Me.combo_slot)
        Me.Controls.Add(Me.label6)
        Me.Controls.Add(Me.label3)
        Me.Controls.Add(Me.label2)
        Me.Controls.Add(Me.label5)
        Me.Controls.Add(Me.label4)
        Me.Controls.Add(Me.label1)
        Me.Name = "Form1"
        Me.Text = "SYNC Control"
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents lab_status3 As System.Windows.Forms.Label
    Private WithEvents lab_status2 As System.Windows.Forms.Label
    Private WithEvents lab_status1 As System.Windows.Forms.Label
    Private WithEvents label10 As System.Windows.Forms.Label
    Private WithEvents btn_move As System.Windows.Forms.Button
    Private WithEvents text_wpos3 As System.Windows.Forms.TextBox
    Private WithEvents label9 As System.Windows.Forms.Label
    Private WithEvents bar_wpos3 As System.Windows.Forms.TrackBar
    Private WithEvents bar_wpos2 As System.Windows.Forms.TrackBar
    Private WithEvents timer1 As System.Windows.Forms.Timer
    Private WithEvents text_wpos2 As System.Windows.Forms.TextBox
    Private WithEvents text_wpos1 As System.Windows.Forms.TextBox
    Private WithEvents label8 As System.Windows.Forms.Label
    Private WithEvents label7 As System.Windows.Forms.Label
    Private WithEvents bar_wpos1 As System.Windows.Forms.TrackBar
    Private WithEvents btn_initial As System.Windows.Forms.Button
    Private WithEvents combo_motorid3 As System.Windows.Forms.ComboBox
    Private WithEvents combo_motorid2 As System.Windows.Forms.ComboBox
    Private WithEvents combo_motorid1 As System.Windows.Forms.ComboBox
    Private WithEvents combo_baud As System.Windows.Forms.ComboBox
    Private WithEvents combo_motortype As System.Windows.Forms.ComboBox
    Private WithEvents combo_slot As System.Windows.Forms.ComboBox
    Private WithEvents label6 As System.Windows.Forms.Label
    Private WithEvents label3 As System.Windows.Forms.Label
    Private WithEvents label2 As System.Windows.Forms.Label
    Private WithEvents label5 As System.Windows.Forms.Label
    Private WithEvents label4 As System.Windows.Forms.Label
    Private WithEvents label1 As System.Windows.Forms.Label

End Class
