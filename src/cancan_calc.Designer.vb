<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Partial Class cancan_calc
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(cancan_calc))
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.wpnins = New System.Windows.Forms.NumericUpDown
        Me.job = New System.Windows.Forms.NumericUpDown
        Me.luk2 = New System.Windows.Forms.NumericUpDown
        Me.luk1 = New System.Windows.Forms.NumericUpDown
        Me.dex2 = New System.Windows.Forms.NumericUpDown
        Me.dex1 = New System.Windows.Forms.NumericUpDown
        Me.gospel = New System.Windows.Forms.CheckBox
        Me.gloria = New System.Windows.Forms.CheckBox
        Me.bless = New System.Windows.Forms.CheckBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.kanasiki = New System.Windows.Forms.ComboBox
        Me.bsname = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me._Label27_0 = New System.Windows.Forms.Label
        Me.luk_sum = New System.Windows.Forms.Label
        Me.dex_sum = New System.Windows.Forms.Label
        Me._Label8_4 = New System.Windows.Forms.Label
        Me._Label8_3 = New System.Windows.Forms.Label
        Me._Label8_0 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.ellementlv = New System.Windows.Forms.ComboBox
        Me.steellv = New System.Windows.Forms.ComboBox
        Me.ironlv = New System.Windows.Forms.ComboBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.ellementstone = New System.Windows.Forms.Label
        Me.steel = New System.Windows.Forms.Label
        Me.iron = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Frame3 = New System.Windows.Forms.GroupBox
        Me.hummercost = New System.Windows.Forms.Label
        Me.all3 = New System.Windows.Forms.Button
        Me.wpnlv_6 = New System.Windows.Forms.ComboBox
        Me.wpnlv_5 = New System.Windows.Forms.ComboBox
        Me.wpnlv_4 = New System.Windows.Forms.ComboBox
        Me.wpnlv_3 = New System.Windows.Forms.ComboBox
        Me.wpnlv_2 = New System.Windows.Forms.ComboBox
        Me.wpnlv_1 = New System.Windows.Forms.ComboBox
        Me.rieki = New System.Windows.Forms.ComboBox
        Me.star = New System.Windows.Forms.ComboBox
        Me.zokusei = New System.Windows.Forms.ComboBox
        Me.starcost = New System.Windows.Forms.TextBox
        Me.ellecost = New System.Windows.Forms.TextBox
        Me.zai3cost = New System.Windows.Forms.TextBox
        Me.zai2cost = New System.Windows.Forms.TextBox
        Me.zai1cost = New System.Windows.Forms.TextBox
        Me.wpnlist = New System.Windows.Forms.ListBox
        Me.wpnlv_0 = New System.Windows.Forms.ComboBox
        Me.hummer = New System.Windows.Forms.Label
        Me.wpnatk = New System.Windows.Forms.Label
        Me.starqt = New System.Windows.Forms.Label
        Me.zai3qt = New System.Windows.Forms.Label
        Me.zai2qt = New System.Windows.Forms.Label
        Me.zai1qt = New System.Windows.Forms.Label
        Me.price = New System.Windows.Forms.Label
        Me.zai3 = New System.Windows.Forms.Label
        Me.zai2 = New System.Windows.Forms.Label
        Me.zai1 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.cost_sum = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.wpnname = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.miss3per = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.sucper = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.prgend = New System.Windows.Forms.Button
        Me.savebutton = New System.Windows.Forms.Button
        Me.loadbutton = New System.Windows.Forms.Button
        Me.tencount = New System.Windows.Forms.Button
        Me.Frame1.SuspendLayout()
        CType(Me.wpnins, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.job, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.luk2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.luk1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dex2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dex1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame2.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.wpnins)
        Me.Frame1.Controls.Add(Me.job)
        Me.Frame1.Controls.Add(Me.luk2)
        Me.Frame1.Controls.Add(Me.luk1)
        Me.Frame1.Controls.Add(Me.dex2)
        Me.Frame1.Controls.Add(Me.dex1)
        Me.Frame1.Controls.Add(Me.gospel)
        Me.Frame1.Controls.Add(Me.gloria)
        Me.Frame1.Controls.Add(Me.bless)
        Me.Frame1.Controls.Add(Me.Label4)
        Me.Frame1.Controls.Add(Me.kanasiki)
        Me.Frame1.Controls.Add(Me.bsname)
        Me.Frame1.Controls.Add(Me.Label21)
        Me.Frame1.Controls.Add(Me._Label27_0)
        Me.Frame1.Controls.Add(Me.luk_sum)
        Me.Frame1.Controls.Add(Me.dex_sum)
        Me.Frame1.Controls.Add(Me._Label8_4)
        Me.Frame1.Controls.Add(Me._Label8_3)
        Me.Frame1.Controls.Add(Me._Label8_0)
        Me.Frame1.Controls.Add(Me.Label5)
        Me.Frame1.Controls.Add(Me.Label3)
        Me.Frame1.Controls.Add(Me.Label2)
        Me.Frame1.Controls.Add(Me.Label1)
        Me.Frame1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(12, 12)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(270, 170)
        Me.Frame1.TabIndex = 1
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "ステータス"
        '
        'wpnins
        '
        Me.wpnins.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.wpnins.Location = New System.Drawing.Point(65, 63)
        Me.wpnins.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.wpnins.Name = "wpnins"
        Me.wpnins.Size = New System.Drawing.Size(45, 20)
        Me.wpnins.TabIndex = 3
        Me.wpnins.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'job
        '
        Me.job.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.job.Location = New System.Drawing.Point(65, 38)
        Me.job.Maximum = New Decimal(New Integer() {70, 0, 0, 0})
        Me.job.Name = "job"
        Me.job.Size = New System.Drawing.Size(45, 20)
        Me.job.TabIndex = 2
        Me.job.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'luk2
        '
        Me.luk2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.luk2.Location = New System.Drawing.Point(130, 113)
        Me.luk2.Maximum = New Decimal(New Integer() {150, 0, 0, 0})
        Me.luk2.Name = "luk2"
        Me.luk2.Size = New System.Drawing.Size(45, 20)
        Me.luk2.TabIndex = 7
        Me.luk2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'luk1
        '
        Me.luk1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.luk1.Location = New System.Drawing.Point(65, 113)
        Me.luk1.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.luk1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.luk1.Name = "luk1"
        Me.luk1.Size = New System.Drawing.Size(45, 20)
        Me.luk1.TabIndex = 6
        Me.luk1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'dex2
        '
        Me.dex2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dex2.Location = New System.Drawing.Point(130, 88)
        Me.dex2.Maximum = New Decimal(New Integer() {150, 0, 0, 0})
        Me.dex2.Name = "dex2"
        Me.dex2.Size = New System.Drawing.Size(45, 20)
        Me.dex2.TabIndex = 5
        Me.dex2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'dex1
        '
        Me.dex1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dex1.Location = New System.Drawing.Point(65, 88)
        Me.dex1.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.dex1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.dex1.Name = "dex1"
        Me.dex1.Size = New System.Drawing.Size(45, 20)
        Me.dex1.TabIndex = 4
        Me.dex1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'gospel
        '
        Me.gospel.AutoSize = True
        Me.gospel.Location = New System.Drawing.Point(130, 65)
        Me.gospel.Name = "gospel"
        Me.gospel.Size = New System.Drawing.Size(68, 17)
        Me.gospel.TabIndex = 26
        Me.gospel.Text = "ゴスペル"
        Me.gospel.UseVisualStyleBackColor = True
        '
        'gloria
        '
        Me.gloria.AutoSize = True
        Me.gloria.Location = New System.Drawing.Point(200, 40)
        Me.gloria.Name = "gloria"
        Me.gloria.Size = New System.Drawing.Size(63, 17)
        Me.gloria.TabIndex = 25
        Me.gloria.Text = "グロリア"
        Me.gloria.UseVisualStyleBackColor = True
        '
        'bless
        '
        Me.bless.AutoSize = True
        Me.bless.Location = New System.Drawing.Point(130, 40)
        Me.bless.Name = "bless"
        Me.bless.Size = New System.Drawing.Size(56, 17)
        Me.bless.TabIndex = 24
        Me.bless.Text = "ブレス"
        Me.bless.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(5, 140)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(33, 13)
        Me.Label4.TabIndex = 104
        Me.Label4.Text = "金敷"
        '
        'kanasiki
        '
        Me.kanasiki.FormattingEnabled = True
        Me.kanasiki.Items.AddRange(New Object() {"なし", "鋼鉄の金敷", "オリデオコンの金敷", "黄金の金敷", "エンペリウムの金敷"})
        Me.kanasiki.Location = New System.Drawing.Point(65, 139)
        Me.kanasiki.Name = "kanasiki"
        Me.kanasiki.Size = New System.Drawing.Size(130, 21)
        Me.kanasiki.TabIndex = 8
        '
        'bsname
        '
        Me.bsname.AcceptsReturn = True
        Me.bsname.BackColor = System.Drawing.SystemColors.Window
        Me.bsname.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.bsname.ForeColor = System.Drawing.SystemColors.WindowText
        Me.bsname.Location = New System.Drawing.Point(86, 12)
        Me.bsname.MaxLength = 0
        Me.bsname.Name = "bsname"
        Me.bsname.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.bsname.Size = New System.Drawing.Size(150, 20)
        Me.bsname.TabIndex = 1
        Me.bsname.Text = "Black Smith"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.SystemColors.Control
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(5, 15)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(83, 13)
        Me.Label21.TabIndex = 100
        Me.Label21.Text = "BS/WS Name"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label27_0
        '
        Me._Label27_0.AutoSize = True
        Me._Label27_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label27_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label27_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label27_0.Location = New System.Drawing.Point(5, 65)
        Me._Label27_0.Name = "_Label27_0"
        Me._Label27_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label27_0.Size = New System.Drawing.Size(59, 13)
        Me._Label27_0.TabIndex = 55
        Me._Label27_0.Text = "武器研究"
        Me._Label27_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'luk_sum
        '
        Me.luk_sum.AutoSize = True
        Me.luk_sum.BackColor = System.Drawing.SystemColors.Control
        Me.luk_sum.Cursor = System.Windows.Forms.Cursors.Default
        Me.luk_sum.ForeColor = System.Drawing.SystemColors.ControlText
        Me.luk_sum.Location = New System.Drawing.Point(210, 115)
        Me.luk_sum.Name = "luk_sum"
        Me.luk_sum.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.luk_sum.Size = New System.Drawing.Size(14, 13)
        Me.luk_sum.TabIndex = 19
        Me.luk_sum.Text = "0"
        '
        'dex_sum
        '
        Me.dex_sum.AutoSize = True
        Me.dex_sum.BackColor = System.Drawing.SystemColors.Control
        Me.dex_sum.Cursor = System.Windows.Forms.Cursors.Default
        Me.dex_sum.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dex_sum.Location = New System.Drawing.Point(210, 91)
        Me.dex_sum.Name = "dex_sum"
        Me.dex_sum.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.dex_sum.Size = New System.Drawing.Size(14, 13)
        Me.dex_sum.TabIndex = 18
        Me.dex_sum.Text = "0"
        '
        '_Label8_4
        '
        Me._Label8_4.AutoSize = True
        Me._Label8_4.BackColor = System.Drawing.SystemColors.Control
        Me._Label8_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label8_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label8_4.Location = New System.Drawing.Point(190, 115)
        Me._Label8_4.Name = "_Label8_4"
        Me._Label8_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label8_4.Size = New System.Drawing.Size(14, 13)
        Me._Label8_4.TabIndex = 15
        Me._Label8_4.Text = "="
        '
        '_Label8_3
        '
        Me._Label8_3.AutoSize = True
        Me._Label8_3.BackColor = System.Drawing.SystemColors.Control
        Me._Label8_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label8_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label8_3.Location = New System.Drawing.Point(190, 91)
        Me._Label8_3.Name = "_Label8_3"
        Me._Label8_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label8_3.Size = New System.Drawing.Size(14, 13)
        Me._Label8_3.TabIndex = 14
        Me._Label8_3.Text = "="
        '
        '_Label8_0
        '
        Me._Label8_0.AutoSize = True
        Me._Label8_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label8_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label8_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label8_0.Location = New System.Drawing.Point(115, 91)
        Me._Label8_0.Name = "_Label8_0"
        Me._Label8_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label8_0.Size = New System.Drawing.Size(14, 13)
        Me._Label8_0.TabIndex = 11
        Me._Label8_0.Text = "+"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(115, 115)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(14, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "+"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(5, 115)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(27, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Luk"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(5, 91)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(28, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Dex"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(5, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(44, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Job Lv"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.ellementlv)
        Me.Frame2.Controls.Add(Me.steellv)
        Me.Frame2.Controls.Add(Me.ironlv)
        Me.Frame2.Controls.Add(Me.Label20)
        Me.Frame2.Controls.Add(Me.ellementstone)
        Me.Frame2.Controls.Add(Me.steel)
        Me.Frame2.Controls.Add(Me.iron)
        Me.Frame2.Controls.Add(Me.Label19)
        Me.Frame2.Controls.Add(Me.Label18)
        Me.Frame2.Controls.Add(Me.Label17)
        Me.Frame2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(292, 67)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(170, 115)
        Me.Frame2.TabIndex = 42
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "鉄･鋼鉄・属性石"
        '
        'ellementlv
        '
        Me.ellementlv.BackColor = System.Drawing.SystemColors.Window
        Me.ellementlv.Cursor = System.Windows.Forms.Cursors.Default
        Me.ellementlv.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ellementlv.Items.AddRange(New Object() {"Lv0", "Lv1", "Lv2", "Lv3", "Lv4", "Lv5"})
        Me.ellementlv.Location = New System.Drawing.Point(60, 87)
        Me.ellementlv.Name = "ellementlv"
        Me.ellementlv.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ellementlv.Size = New System.Drawing.Size(50, 21)
        Me.ellementlv.TabIndex = 11
        '
        'steellv
        '
        Me.steellv.BackColor = System.Drawing.SystemColors.Window
        Me.steellv.Cursor = System.Windows.Forms.Cursors.Default
        Me.steellv.ForeColor = System.Drawing.SystemColors.WindowText
        Me.steellv.Items.AddRange(New Object() {"Lv0", "Lv1", "Lv2", "Lv3", "Lv4", "Lv5"})
        Me.steellv.Location = New System.Drawing.Point(60, 62)
        Me.steellv.Name = "steellv"
        Me.steellv.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.steellv.Size = New System.Drawing.Size(50, 21)
        Me.steellv.TabIndex = 10
        '
        'ironlv
        '
        Me.ironlv.BackColor = System.Drawing.SystemColors.Window
        Me.ironlv.Cursor = System.Windows.Forms.Cursors.Default
        Me.ironlv.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ironlv.Items.AddRange(New Object() {"Lv0", "Lv1", "Lv2", "Lv3", "Lv4", "Lv5"})
        Me.ironlv.Location = New System.Drawing.Point(60, 37)
        Me.ironlv.Name = "ironlv"
        Me.ironlv.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ironlv.Size = New System.Drawing.Size(50, 21)
        Me.ironlv.TabIndex = 9
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.SystemColors.Control
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(110, 15)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(41, 17)
        Me.Label20.TabIndex = 87
        Me.Label20.Text = "成功率"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ellementstone
        '
        Me.ellementstone.BackColor = System.Drawing.SystemColors.Control
        Me.ellementstone.Cursor = System.Windows.Forms.Cursors.Default
        Me.ellementstone.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ellementstone.ForeColor = System.Drawing.Color.Blue
        Me.ellementstone.Location = New System.Drawing.Point(112, 91)
        Me.ellementstone.Name = "ellementstone"
        Me.ellementstone.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ellementstone.Size = New System.Drawing.Size(50, 17)
        Me.ellementstone.TabIndex = 53
        Me.ellementstone.Text = "0%"
        Me.ellementstone.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'steel
        '
        Me.steel.BackColor = System.Drawing.SystemColors.Control
        Me.steel.Cursor = System.Windows.Forms.Cursors.Default
        Me.steel.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.steel.ForeColor = System.Drawing.Color.Blue
        Me.steel.Location = New System.Drawing.Point(112, 65)
        Me.steel.Name = "steel"
        Me.steel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.steel.Size = New System.Drawing.Size(50, 17)
        Me.steel.TabIndex = 52
        Me.steel.Text = "0%"
        Me.steel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'iron
        '
        Me.iron.BackColor = System.Drawing.SystemColors.Control
        Me.iron.Cursor = System.Windows.Forms.Cursors.Default
        Me.iron.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.iron.ForeColor = System.Drawing.Color.Blue
        Me.iron.Location = New System.Drawing.Point(112, 40)
        Me.iron.Name = "iron"
        Me.iron.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.iron.Size = New System.Drawing.Size(50, 17)
        Me.iron.TabIndex = 51
        Me.iron.Text = "0%"
        Me.iron.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.SystemColors.Control
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(8, 91)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(50, 17)
        Me.Label19.TabIndex = 45
        Me.Label19.Text = "属性石"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.SystemColors.Control
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(8, 65)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(50, 17)
        Me.Label18.TabIndex = 44
        Me.Label18.Text = "鋼鉄"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.SystemColors.Control
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(8, 40)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(50, 17)
        Me.Label17.TabIndex = 43
        Me.Label17.Text = "鉄"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Controls.Add(Me.tencount)
        Me.Frame3.Controls.Add(Me.hummercost)
        Me.Frame3.Controls.Add(Me.all3)
        Me.Frame3.Controls.Add(Me.wpnlv_6)
        Me.Frame3.Controls.Add(Me.wpnlv_5)
        Me.Frame3.Controls.Add(Me.wpnlv_4)
        Me.Frame3.Controls.Add(Me.wpnlv_3)
        Me.Frame3.Controls.Add(Me.wpnlv_2)
        Me.Frame3.Controls.Add(Me.wpnlv_1)
        Me.Frame3.Controls.Add(Me.rieki)
        Me.Frame3.Controls.Add(Me.star)
        Me.Frame3.Controls.Add(Me.zokusei)
        Me.Frame3.Controls.Add(Me.starcost)
        Me.Frame3.Controls.Add(Me.ellecost)
        Me.Frame3.Controls.Add(Me.zai3cost)
        Me.Frame3.Controls.Add(Me.zai2cost)
        Me.Frame3.Controls.Add(Me.zai1cost)
        Me.Frame3.Controls.Add(Me.wpnlist)
        Me.Frame3.Controls.Add(Me.wpnlv_0)
        Me.Frame3.Controls.Add(Me.hummer)
        Me.Frame3.Controls.Add(Me.wpnatk)
        Me.Frame3.Controls.Add(Me.starqt)
        Me.Frame3.Controls.Add(Me.zai3qt)
        Me.Frame3.Controls.Add(Me.zai2qt)
        Me.Frame3.Controls.Add(Me.zai1qt)
        Me.Frame3.Controls.Add(Me.price)
        Me.Frame3.Controls.Add(Me.zai3)
        Me.Frame3.Controls.Add(Me.zai2)
        Me.Frame3.Controls.Add(Me.zai1)
        Me.Frame3.Controls.Add(Me.Label41)
        Me.Frame3.Controls.Add(Me.cost_sum)
        Me.Frame3.Controls.Add(Me.Label40)
        Me.Frame3.Controls.Add(Me.Label39)
        Me.Frame3.Controls.Add(Me.wpnname)
        Me.Frame3.Controls.Add(Me.Label37)
        Me.Frame3.Controls.Add(Me.Label36)
        Me.Frame3.Controls.Add(Me.Label35)
        Me.Frame3.Controls.Add(Me.Label34)
        Me.Frame3.Controls.Add(Me.Label33)
        Me.Frame3.Controls.Add(Me.Label32)
        Me.Frame3.Controls.Add(Me.Label31)
        Me.Frame3.Controls.Add(Me.miss3per)
        Me.Frame3.Controls.Add(Me.Label29)
        Me.Frame3.Controls.Add(Me.sucper)
        Me.Frame3.Controls.Add(Me.Label25)
        Me.Frame3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(12, 188)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(450, 250)
        Me.Frame3.TabIndex = 43
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "武器"
        '
        'hummercost
        '
        Me.hummercost.AutoSize = True
        Me.hummercost.Location = New System.Drawing.Point(352, 139)
        Me.hummercost.Name = "hummercost"
        Me.hummercost.Size = New System.Drawing.Size(43, 13)
        Me.hummercost.TabIndex = 121
        Me.hummercost.Text = "Label6"
        '
        'all3
        '
        Me.all3.BackColor = System.Drawing.SystemColors.Control
        Me.all3.Cursor = System.Windows.Forms.Cursors.Default
        Me.all3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.all3.Location = New System.Drawing.Point(24, 211)
        Me.all3.Name = "all3"
        Me.all3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.all3.Size = New System.Drawing.Size(80, 25)
        Me.all3.TabIndex = 19
        Me.all3.Text = "全武器Lv3"
        Me.all3.UseVisualStyleBackColor = True
        '
        'wpnlv_6
        '
        Me.wpnlv_6.BackColor = System.Drawing.SystemColors.Window
        Me.wpnlv_6.Cursor = System.Windows.Forms.Cursors.Default
        Me.wpnlv_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.wpnlv_6.Items.AddRange(New Object() {"Lv0", "Lv1", "Lv2", "Lv3"})
        Me.wpnlv_6.Location = New System.Drawing.Point(56, 184)
        Me.wpnlv_6.Name = "wpnlv_6"
        Me.wpnlv_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.wpnlv_6.Size = New System.Drawing.Size(49, 21)
        Me.wpnlv_6.TabIndex = 18
        '
        'wpnlv_5
        '
        Me.wpnlv_5.BackColor = System.Drawing.SystemColors.Window
        Me.wpnlv_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.wpnlv_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.wpnlv_5.Items.AddRange(New Object() {"Lv0", "Lv1", "Lv2", "Lv3"})
        Me.wpnlv_5.Location = New System.Drawing.Point(56, 160)
        Me.wpnlv_5.Name = "wpnlv_5"
        Me.wpnlv_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.wpnlv_5.Size = New System.Drawing.Size(49, 21)
        Me.wpnlv_5.TabIndex = 17
        '
        'wpnlv_4
        '
        Me.wpnlv_4.BackColor = System.Drawing.SystemColors.Window
        Me.wpnlv_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.wpnlv_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.wpnlv_4.Items.AddRange(New Object() {"Lv0", "Lv1", "Lv2", "Lv3"})
        Me.wpnlv_4.Location = New System.Drawing.Point(56, 136)
        Me.wpnlv_4.Name = "wpnlv_4"
        Me.wpnlv_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.wpnlv_4.Size = New System.Drawing.Size(49, 21)
        Me.wpnlv_4.TabIndex = 16
        '
        'wpnlv_3
        '
        Me.wpnlv_3.BackColor = System.Drawing.SystemColors.Window
        Me.wpnlv_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.wpnlv_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.wpnlv_3.Items.AddRange(New Object() {"Lv0", "Lv1", "Lv2", "Lv3"})
        Me.wpnlv_3.Location = New System.Drawing.Point(56, 112)
        Me.wpnlv_3.Name = "wpnlv_3"
        Me.wpnlv_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.wpnlv_3.Size = New System.Drawing.Size(49, 21)
        Me.wpnlv_3.TabIndex = 15
        '
        'wpnlv_2
        '
        Me.wpnlv_2.BackColor = System.Drawing.SystemColors.Window
        Me.wpnlv_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.wpnlv_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.wpnlv_2.Items.AddRange(New Object() {"Lv0", "Lv1", "Lv2", "Lv3"})
        Me.wpnlv_2.Location = New System.Drawing.Point(56, 88)
        Me.wpnlv_2.Name = "wpnlv_2"
        Me.wpnlv_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.wpnlv_2.Size = New System.Drawing.Size(49, 21)
        Me.wpnlv_2.TabIndex = 14
        '
        'wpnlv_1
        '
        Me.wpnlv_1.BackColor = System.Drawing.SystemColors.Window
        Me.wpnlv_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.wpnlv_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.wpnlv_1.Items.AddRange(New Object() {"Lv0", "Lv1", "Lv2", "Lv3"})
        Me.wpnlv_1.Location = New System.Drawing.Point(56, 64)
        Me.wpnlv_1.Name = "wpnlv_1"
        Me.wpnlv_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.wpnlv_1.Size = New System.Drawing.Size(49, 21)
        Me.wpnlv_1.TabIndex = 13
        '
        'rieki
        '
        Me.rieki.BackColor = System.Drawing.SystemColors.Window
        Me.rieki.Cursor = System.Windows.Forms.Cursors.Default
        Me.rieki.ForeColor = System.Drawing.SystemColors.WindowText
        Me.rieki.Items.AddRange(New Object() {"+0%", "+5%", "+10%", "+15%", "+20%"})
        Me.rieki.Location = New System.Drawing.Point(386, 189)
        Me.rieki.Name = "rieki"
        Me.rieki.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.rieki.Size = New System.Drawing.Size(57, 21)
        Me.rieki.TabIndex = 23
        '
        'star
        '
        Me.star.BackColor = System.Drawing.SystemColors.Window
        Me.star.Cursor = System.Windows.Forms.Cursors.Default
        Me.star.ForeColor = System.Drawing.SystemColors.WindowText
        Me.star.Items.AddRange(New Object() {"星のかけら無", "星のかけら１", "星のかけら２", "星のかけら３"})
        Me.star.Location = New System.Drawing.Point(240, 112)
        Me.star.Name = "star"
        Me.star.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.star.Size = New System.Drawing.Size(105, 21)
        Me.star.TabIndex = 22
        '
        'zokusei
        '
        Me.zokusei.BackColor = System.Drawing.SystemColors.Window
        Me.zokusei.Cursor = System.Windows.Forms.Cursors.Default
        Me.zokusei.ForeColor = System.Drawing.SystemColors.WindowText
        Me.zokusei.Items.AddRange(New Object() {"属性無", "ﾌﾚｲﾑﾊｰﾄ", "ﾐｽﾃｨｯｸﾌﾛｰｽﾞﾝ", "ﾗﾌｳｲﾝﾄﾞ", "ｸﾞﾚｲﾄﾈｲﾁｬ"})
        Me.zokusei.Location = New System.Drawing.Point(240, 88)
        Me.zokusei.Name = "zokusei"
        Me.zokusei.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.zokusei.Size = New System.Drawing.Size(105, 21)
        Me.zokusei.TabIndex = 21
        '
        'starcost
        '
        Me.starcost.AcceptsReturn = True
        Me.starcost.BackColor = System.Drawing.SystemColors.Window
        Me.starcost.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.starcost.ForeColor = System.Drawing.SystemColors.WindowText
        Me.starcost.Location = New System.Drawing.Point(352, 112)
        Me.starcost.MaxLength = 0
        Me.starcost.Name = "starcost"
        Me.starcost.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.starcost.Size = New System.Drawing.Size(41, 20)
        Me.starcost.TabIndex = 84
        Me.starcost.Text = "Text6"
        '
        'ellecost
        '
        Me.ellecost.AcceptsReturn = True
        Me.ellecost.BackColor = System.Drawing.SystemColors.Window
        Me.ellecost.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ellecost.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ellecost.Location = New System.Drawing.Point(352, 88)
        Me.ellecost.MaxLength = 0
        Me.ellecost.Name = "ellecost"
        Me.ellecost.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ellecost.Size = New System.Drawing.Size(41, 20)
        Me.ellecost.TabIndex = 83
        Me.ellecost.Text = "Text5"
        '
        'zai3cost
        '
        Me.zai3cost.AcceptsReturn = True
        Me.zai3cost.BackColor = System.Drawing.SystemColors.Window
        Me.zai3cost.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.zai3cost.ForeColor = System.Drawing.SystemColors.WindowText
        Me.zai3cost.Location = New System.Drawing.Point(352, 64)
        Me.zai3cost.MaxLength = 0
        Me.zai3cost.Name = "zai3cost"
        Me.zai3cost.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.zai3cost.Size = New System.Drawing.Size(41, 20)
        Me.zai3cost.TabIndex = 74
        Me.zai3cost.Text = "Text3"
        '
        'zai2cost
        '
        Me.zai2cost.AcceptsReturn = True
        Me.zai2cost.BackColor = System.Drawing.SystemColors.Window
        Me.zai2cost.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.zai2cost.ForeColor = System.Drawing.SystemColors.WindowText
        Me.zai2cost.Location = New System.Drawing.Point(352, 40)
        Me.zai2cost.MaxLength = 0
        Me.zai2cost.Name = "zai2cost"
        Me.zai2cost.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.zai2cost.Size = New System.Drawing.Size(41, 20)
        Me.zai2cost.TabIndex = 73
        Me.zai2cost.Text = "Text2"
        '
        'zai1cost
        '
        Me.zai1cost.AcceptsReturn = True
        Me.zai1cost.BackColor = System.Drawing.SystemColors.Window
        Me.zai1cost.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.zai1cost.ForeColor = System.Drawing.SystemColors.WindowText
        Me.zai1cost.Location = New System.Drawing.Point(352, 16)
        Me.zai1cost.MaxLength = 0
        Me.zai1cost.Name = "zai1cost"
        Me.zai1cost.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.zai1cost.Size = New System.Drawing.Size(41, 20)
        Me.zai1cost.TabIndex = 72
        Me.zai1cost.Text = "Text1"
        '
        'wpnlist
        '
        Me.wpnlist.BackColor = System.Drawing.SystemColors.Window
        Me.wpnlist.Cursor = System.Windows.Forms.Cursors.Default
        Me.wpnlist.ForeColor = System.Drawing.SystemColors.WindowText
        Me.wpnlist.Items.AddRange(New Object() {"ナイフ"})
        Me.wpnlist.Location = New System.Drawing.Point(112, 64)
        Me.wpnlist.Name = "wpnlist"
        Me.wpnlist.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.wpnlist.Size = New System.Drawing.Size(121, 134)
        Me.wpnlist.TabIndex = 20
        '
        'wpnlv_0
        '
        Me.wpnlv_0.BackColor = System.Drawing.SystemColors.Window
        Me.wpnlv_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.wpnlv_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.wpnlv_0.Items.AddRange(New Object() {"Lv0", "Lv1", "Lv2", "Lv3"})
        Me.wpnlv_0.Location = New System.Drawing.Point(56, 40)
        Me.wpnlv_0.Name = "wpnlv_0"
        Me.wpnlv_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.wpnlv_0.Size = New System.Drawing.Size(49, 21)
        Me.wpnlv_0.TabIndex = 12
        '
        'hummer
        '
        Me.hummer.BackColor = System.Drawing.SystemColors.Control
        Me.hummer.Cursor = System.Windows.Forms.Cursors.Default
        Me.hummer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.hummer.Location = New System.Drawing.Point(240, 139)
        Me.hummer.Name = "hummer"
        Me.hummer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.hummer.Size = New System.Drawing.Size(105, 17)
        Me.hummer.TabIndex = 105
        Me.hummer.Text = "金槌"
        Me.hummer.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'wpnatk
        '
        Me.wpnatk.BackColor = System.Drawing.SystemColors.Control
        Me.wpnatk.Cursor = System.Windows.Forms.Cursors.Default
        Me.wpnatk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.wpnatk.Location = New System.Drawing.Point(111, 43)
        Me.wpnatk.Name = "wpnatk"
        Me.wpnatk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.wpnatk.Size = New System.Drawing.Size(108, 17)
        Me.wpnatk.TabIndex = 102
        Me.wpnatk.Text = "攻撃力"
        '
        'starqt
        '
        Me.starqt.BackColor = System.Drawing.SystemColors.Control
        Me.starqt.Cursor = System.Windows.Forms.Cursors.Default
        Me.starqt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.starqt.Location = New System.Drawing.Point(399, 115)
        Me.starqt.Name = "starqt"
        Me.starqt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.starqt.Size = New System.Drawing.Size(44, 17)
        Me.starqt.TabIndex = 92
        Me.starqt.Text = "Label28"
        '
        'zai3qt
        '
        Me.zai3qt.AutoSize = True
        Me.zai3qt.BackColor = System.Drawing.SystemColors.Control
        Me.zai3qt.Cursor = System.Windows.Forms.Cursors.Default
        Me.zai3qt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.zai3qt.Location = New System.Drawing.Point(400, 67)
        Me.zai3qt.Name = "zai3qt"
        Me.zai3qt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.zai3qt.Size = New System.Drawing.Size(50, 13)
        Me.zai3qt.TabIndex = 91
        Me.zai3qt.Text = "Label24"
        '
        'zai2qt
        '
        Me.zai2qt.AutoSize = True
        Me.zai2qt.BackColor = System.Drawing.SystemColors.Control
        Me.zai2qt.Cursor = System.Windows.Forms.Cursors.Default
        Me.zai2qt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.zai2qt.Location = New System.Drawing.Point(400, 43)
        Me.zai2qt.Name = "zai2qt"
        Me.zai2qt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.zai2qt.Size = New System.Drawing.Size(50, 13)
        Me.zai2qt.TabIndex = 90
        Me.zai2qt.Text = "Label23"
        '
        'zai1qt
        '
        Me.zai1qt.AutoSize = True
        Me.zai1qt.BackColor = System.Drawing.SystemColors.Control
        Me.zai1qt.Cursor = System.Windows.Forms.Cursors.Default
        Me.zai1qt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.zai1qt.Location = New System.Drawing.Point(400, 19)
        Me.zai1qt.Name = "zai1qt"
        Me.zai1qt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.zai1qt.Size = New System.Drawing.Size(50, 13)
        Me.zai1qt.TabIndex = 89
        Me.zai1qt.Text = "Label22"
        '
        'price
        '
        Me.price.BackColor = System.Drawing.SystemColors.Control
        Me.price.Cursor = System.Windows.Forms.Cursors.Default
        Me.price.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.price.ForeColor = System.Drawing.Color.Blue
        Me.price.Location = New System.Drawing.Point(383, 216)
        Me.price.Name = "price"
        Me.price.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.price.Size = New System.Drawing.Size(60, 17)
        Me.price.TabIndex = 82
        Me.price.Text = "Label38"
        Me.price.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'zai3
        '
        Me.zai3.BackColor = System.Drawing.SystemColors.Control
        Me.zai3.Cursor = System.Windows.Forms.Cursors.Default
        Me.zai3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.zai3.Location = New System.Drawing.Point(240, 67)
        Me.zai3.Name = "zai3"
        Me.zai3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.zai3.Size = New System.Drawing.Size(105, 17)
        Me.zai3.TabIndex = 81
        Me.zai3.Text = "材料３"
        Me.zai3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'zai2
        '
        Me.zai2.BackColor = System.Drawing.SystemColors.Control
        Me.zai2.Cursor = System.Windows.Forms.Cursors.Default
        Me.zai2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.zai2.Location = New System.Drawing.Point(240, 43)
        Me.zai2.Name = "zai2"
        Me.zai2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.zai2.Size = New System.Drawing.Size(105, 17)
        Me.zai2.TabIndex = 80
        Me.zai2.Text = "材料２"
        Me.zai2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'zai1
        '
        Me.zai1.BackColor = System.Drawing.SystemColors.Control
        Me.zai1.Cursor = System.Windows.Forms.Cursors.Default
        Me.zai1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.zai1.Location = New System.Drawing.Point(240, 19)
        Me.zai1.Name = "zai1"
        Me.zai1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.zai1.Size = New System.Drawing.Size(105, 17)
        Me.zai1.TabIndex = 79
        Me.zai1.Text = "材料１"
        Me.zai1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.BackColor = System.Drawing.SystemColors.Control
        Me.Label41.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label41.Location = New System.Drawing.Point(349, 168)
        Me.Label41.Name = "Label41"
        Me.Label41.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label41.Size = New System.Drawing.Size(33, 13)
        Me.Label41.TabIndex = 78
        Me.Label41.Text = "原価"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cost_sum
        '
        Me.cost_sum.BackColor = System.Drawing.SystemColors.Control
        Me.cost_sum.Cursor = System.Windows.Forms.Cursors.Default
        Me.cost_sum.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cost_sum.ForeColor = System.Drawing.Color.Blue
        Me.cost_sum.Location = New System.Drawing.Point(384, 168)
        Me.cost_sum.Name = "cost_sum"
        Me.cost_sum.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cost_sum.Size = New System.Drawing.Size(60, 17)
        Me.cost_sum.TabIndex = 77
        Me.cost_sum.Text = "Label38"
        Me.cost_sum.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.SystemColors.Control
        Me.Label40.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label40.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label40.Location = New System.Drawing.Point(325, 216)
        Me.Label40.Name = "Label40"
        Me.Label40.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label40.Size = New System.Drawing.Size(59, 13)
        Me.Label40.TabIndex = 76
        Me.Label40.Text = "販売価格"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.SystemColors.Control
        Me.Label39.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label39.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label39.Location = New System.Drawing.Point(337, 192)
        Me.Label39.Name = "Label39"
        Me.Label39.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label39.Size = New System.Drawing.Size(46, 13)
        Me.Label39.TabIndex = 75
        Me.Label39.Text = "利益率"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'wpnname
        '
        Me.wpnname.AutoSize = True
        Me.wpnname.BackColor = System.Drawing.SystemColors.Control
        Me.wpnname.Cursor = System.Windows.Forms.Cursors.Default
        Me.wpnname.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.wpnname.ForeColor = System.Drawing.Color.Blue
        Me.wpnname.Location = New System.Drawing.Point(16, 24)
        Me.wpnname.Name = "wpnname"
        Me.wpnname.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.wpnname.Size = New System.Drawing.Size(57, 12)
        Me.wpnname.TabIndex = 69
        Me.wpnname.Text = "武器名前"
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.SystemColors.Control
        Me.Label37.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label37.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label37.Location = New System.Drawing.Point(8, 187)
        Me.Label37.Name = "Label37"
        Me.Label37.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label37.Size = New System.Drawing.Size(41, 17)
        Me.Label37.TabIndex = 67
        Me.Label37.Text = "拳"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.SystemColors.Control
        Me.Label36.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label36.Location = New System.Drawing.Point(8, 163)
        Me.Label36.Name = "Label36"
        Me.Label36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label36.Size = New System.Drawing.Size(41, 17)
        Me.Label36.TabIndex = 66
        Me.Label36.Text = "槍"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.SystemColors.Control
        Me.Label35.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label35.Location = New System.Drawing.Point(9, 139)
        Me.Label35.Name = "Label35"
        Me.Label35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label35.Size = New System.Drawing.Size(41, 17)
        Me.Label35.TabIndex = 65
        Me.Label35.Text = "鈍器"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.SystemColors.Control
        Me.Label34.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label34.Location = New System.Drawing.Point(8, 115)
        Me.Label34.Name = "Label34"
        Me.Label34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label34.Size = New System.Drawing.Size(41, 17)
        Me.Label34.TabIndex = 64
        Me.Label34.Text = "斧"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.SystemColors.Control
        Me.Label33.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label33.Location = New System.Drawing.Point(8, 91)
        Me.Label33.Name = "Label33"
        Me.Label33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label33.Size = New System.Drawing.Size(41, 17)
        Me.Label33.TabIndex = 63
        Me.Label33.Text = "両手剣"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.SystemColors.Control
        Me.Label32.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label32.Location = New System.Drawing.Point(8, 67)
        Me.Label32.Name = "Label32"
        Me.Label32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label32.Size = New System.Drawing.Size(41, 17)
        Me.Label32.TabIndex = 62
        Me.Label32.Text = "片手剣"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.SystemColors.Control
        Me.Label31.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label31.Location = New System.Drawing.Point(8, 43)
        Me.Label31.Name = "Label31"
        Me.Label31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label31.Size = New System.Drawing.Size(41, 17)
        Me.Label31.TabIndex = 61
        Me.Label31.Text = "短剣"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'miss3per
        '
        Me.miss3per.BackColor = System.Drawing.SystemColors.Control
        Me.miss3per.Cursor = System.Windows.Forms.Cursors.Default
        Me.miss3per.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.miss3per.ForeColor = System.Drawing.Color.Blue
        Me.miss3per.Location = New System.Drawing.Point(287, 192)
        Me.miss3per.Name = "miss3per"
        Me.miss3per.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.miss3per.Size = New System.Drawing.Size(50, 17)
        Me.miss3per.TabIndex = 60
        Me.miss3per.Text = "0%"
        Me.miss3per.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.SystemColors.Control
        Me.Label29.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label29.Location = New System.Drawing.Point(240, 192)
        Me.Label29.Name = "Label29"
        Me.Label29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label29.Size = New System.Drawing.Size(49, 17)
        Me.Label29.TabIndex = 59
        Me.Label29.Text = "3連敗率"
        '
        'sucper
        '
        Me.sucper.BackColor = System.Drawing.SystemColors.Control
        Me.sucper.Cursor = System.Windows.Forms.Cursors.Default
        Me.sucper.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.sucper.ForeColor = System.Drawing.Color.Blue
        Me.sucper.Location = New System.Drawing.Point(287, 168)
        Me.sucper.Name = "sucper"
        Me.sucper.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.sucper.Size = New System.Drawing.Size(50, 17)
        Me.sucper.TabIndex = 54
        Me.sucper.Text = "0%"
        Me.sucper.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.SystemColors.Control
        Me.Label25.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(240, 168)
        Me.Label25.Name = "Label25"
        Me.Label25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label25.Size = New System.Drawing.Size(46, 13)
        Me.Label25.TabIndex = 50
        Me.Label25.Text = "成功率"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.prgend)
        Me.GroupBox1.Controls.Add(Me.savebutton)
        Me.GroupBox1.Controls.Add(Me.loadbutton)
        Me.GroupBox1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(292, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(170, 50)
        Me.GroupBox1.TabIndex = 107
        Me.GroupBox1.TabStop = False
        '
        'prgend
        '
        Me.prgend.BackColor = System.Drawing.SystemColors.Control
        Me.prgend.Cursor = System.Windows.Forms.Cursors.Default
        Me.prgend.ForeColor = System.Drawing.SystemColors.ControlText
        Me.prgend.Location = New System.Drawing.Point(116, 19)
        Me.prgend.Name = "prgend"
        Me.prgend.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.prgend.Size = New System.Drawing.Size(50, 25)
        Me.prgend.TabIndex = 29
        Me.prgend.Text = "終了"
        Me.prgend.UseVisualStyleBackColor = True
        '
        'savebutton
        '
        Me.savebutton.BackColor = System.Drawing.SystemColors.Control
        Me.savebutton.Cursor = System.Windows.Forms.Cursors.Default
        Me.savebutton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.savebutton.Location = New System.Drawing.Point(61, 19)
        Me.savebutton.Name = "savebutton"
        Me.savebutton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.savebutton.Size = New System.Drawing.Size(50, 25)
        Me.savebutton.TabIndex = 28
        Me.savebutton.Text = "保存"
        Me.savebutton.UseVisualStyleBackColor = True
        '
        'loadbutton
        '
        Me.loadbutton.BackColor = System.Drawing.SystemColors.Control
        Me.loadbutton.Cursor = System.Windows.Forms.Cursors.Default
        Me.loadbutton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.loadbutton.Location = New System.Drawing.Point(6, 19)
        Me.loadbutton.Name = "loadbutton"
        Me.loadbutton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.loadbutton.Size = New System.Drawing.Size(50, 25)
        Me.loadbutton.TabIndex = 27
        Me.loadbutton.Text = "読込"
        Me.loadbutton.UseVisualStyleBackColor = True
        '
        'tencount
        '
        Me.tencount.Location = New System.Drawing.Point(240, 211)
        Me.tencount.Name = "tencount"
        Me.tencount.Size = New System.Drawing.Size(80, 25)
        Me.tencount.TabIndex = 122
        Me.tencount.Text = "10本ノック"
        Me.tencount.UseVisualStyleBackColor = True
        '
        'cancan_calc
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(472, 452)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Frame1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "cancan_calc"
        Me.Text = "製造確率計算機 ～簡易版～"
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        CType(Me.wpnins, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.job, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.luk2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.luk1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dex2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dex1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame2.ResumeLayout(False)
        Me.Frame3.ResumeLayout(False)
        Me.Frame3.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents bsname As System.Windows.Forms.TextBox
    Public WithEvents Label21 As System.Windows.Forms.Label
    Public WithEvents _Label27_0 As System.Windows.Forms.Label
    Public WithEvents luk_sum As System.Windows.Forms.Label
    Public WithEvents dex_sum As System.Windows.Forms.Label
    Public WithEvents _Label8_4 As System.Windows.Forms.Label
    Public WithEvents _Label8_3 As System.Windows.Forms.Label
    Public WithEvents _Label8_0 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents ellementlv As System.Windows.Forms.ComboBox
    Public WithEvents steellv As System.Windows.Forms.ComboBox
    Public WithEvents ironlv As System.Windows.Forms.ComboBox
    Public WithEvents Label20 As System.Windows.Forms.Label
    Public WithEvents ellementstone As System.Windows.Forms.Label
    Public WithEvents steel As System.Windows.Forms.Label
    Public WithEvents iron As System.Windows.Forms.Label
    Public WithEvents Label19 As System.Windows.Forms.Label
    Public WithEvents Label18 As System.Windows.Forms.Label
    Public WithEvents Label17 As System.Windows.Forms.Label
    Public WithEvents Frame3 As System.Windows.Forms.GroupBox
    Public WithEvents all3 As System.Windows.Forms.Button
    Public WithEvents wpnlv_6 As System.Windows.Forms.ComboBox
    Public WithEvents wpnlv_5 As System.Windows.Forms.ComboBox
    Public WithEvents wpnlv_4 As System.Windows.Forms.ComboBox
    Public WithEvents wpnlv_3 As System.Windows.Forms.ComboBox
    Public WithEvents wpnlv_2 As System.Windows.Forms.ComboBox
    Public WithEvents wpnlv_1 As System.Windows.Forms.ComboBox
    Public WithEvents rieki As System.Windows.Forms.ComboBox
    Public WithEvents star As System.Windows.Forms.ComboBox
    Public WithEvents zokusei As System.Windows.Forms.ComboBox
    Public WithEvents starcost As System.Windows.Forms.TextBox
    Public WithEvents ellecost As System.Windows.Forms.TextBox
    Public WithEvents zai3cost As System.Windows.Forms.TextBox
    Public WithEvents zai2cost As System.Windows.Forms.TextBox
    Public WithEvents zai1cost As System.Windows.Forms.TextBox
    Public WithEvents wpnlist As System.Windows.Forms.ListBox
    Public WithEvents wpnlv_0 As System.Windows.Forms.ComboBox
    Public WithEvents hummer As System.Windows.Forms.Label
    Public WithEvents wpnatk As System.Windows.Forms.Label
    Public WithEvents starqt As System.Windows.Forms.Label
    Public WithEvents zai3qt As System.Windows.Forms.Label
    Public WithEvents zai2qt As System.Windows.Forms.Label
    Public WithEvents zai1qt As System.Windows.Forms.Label
    Public WithEvents price As System.Windows.Forms.Label
    Public WithEvents zai3 As System.Windows.Forms.Label
    Public WithEvents zai2 As System.Windows.Forms.Label
    Public WithEvents zai1 As System.Windows.Forms.Label
    Public WithEvents Label41 As System.Windows.Forms.Label
    Public WithEvents cost_sum As System.Windows.Forms.Label
    Public WithEvents Label40 As System.Windows.Forms.Label
    Public WithEvents Label39 As System.Windows.Forms.Label
    Public WithEvents wpnname As System.Windows.Forms.Label
    Public WithEvents Label37 As System.Windows.Forms.Label
    Public WithEvents Label36 As System.Windows.Forms.Label
    Public WithEvents Label35 As System.Windows.Forms.Label
    Public WithEvents Label34 As System.Windows.Forms.Label
    Public WithEvents Label33 As System.Windows.Forms.Label
    Public WithEvents Label32 As System.Windows.Forms.Label
    Public WithEvents Label31 As System.Windows.Forms.Label
    Public WithEvents miss3per As System.Windows.Forms.Label
    Public WithEvents Label29 As System.Windows.Forms.Label
    Public WithEvents sucper As System.Windows.Forms.Label
    Public WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents kanasiki As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents prgend As System.Windows.Forms.Button
    Public WithEvents savebutton As System.Windows.Forms.Button
    Public WithEvents loadbutton As System.Windows.Forms.Button
    Friend WithEvents hummercost As System.Windows.Forms.Label
    Friend WithEvents bless As System.Windows.Forms.CheckBox
    Friend WithEvents gospel As System.Windows.Forms.CheckBox
    Friend WithEvents gloria As System.Windows.Forms.CheckBox
    Friend WithEvents luk2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents luk1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents dex2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents dex1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents wpnins As System.Windows.Forms.NumericUpDown
    Friend WithEvents job As System.Windows.Forms.NumericUpDown
    Friend WithEvents tencount As System.Windows.Forms.Button

End Class
