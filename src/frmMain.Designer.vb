<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txt標準カロリーmax = New System.Windows.Forms.TextBox()
        Me.txt標準カロリーmin = New System.Windows.Forms.TextBox()
        Me.cmb仕事内容 = New System.Windows.Forms.ComboBox()
        Me.txt肥満度 = New System.Windows.Forms.TextBox()
        Me.txtBMI = New System.Windows.Forms.TextBox()
        Me.txt標準体重 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt体重 = New System.Windows.Forms.NumericUpDown()
        Me.txt身長 = New System.Windows.Forms.NumericUpDown()
        Me.PicAnim = New System.Windows.Forms.PictureBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.lbl結果 = New System.Windows.Forms.Label()
        Me.lbl詳細 = New System.Windows.Forms.Label()
        Me.btnもう一度 = New System.Windows.Forms.Button()
        Me.pic吹き出し = New System.Windows.Forms.PictureBox()
        Me.lblコメント = New System.Windows.Forms.Label()
        Me.colWeight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colHeight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lstHistory = New System.Windows.Forms.DataGridView()
        Me.Graph体重 = New ZedGraph.ZedGraphControl()
        Me.chk体重 = New System.Windows.Forms.CheckBox()
        Me.GroupBox1.SuspendLayout()
        CType(Me.txt体重, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt身長, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicAnim, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic吹き出し, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lstHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.txt標準カロリーmax)
        Me.GroupBox1.Controls.Add(Me.txt標準カロリーmin)
        Me.GroupBox1.Controls.Add(Me.cmb仕事内容)
        Me.GroupBox1.Controls.Add(Me.txt肥満度)
        Me.GroupBox1.Controls.Add(Me.txtBMI)
        Me.GroupBox1.Controls.Add(Me.txt標準体重)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txt体重)
        Me.GroupBox1.Controls.Add(Me.txt身長)
        Me.GroupBox1.Location = New System.Drawing.Point(26, 96)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(456, 108)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "標準摂取カロリー計算"
        Me.GroupBox1.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(337, 83)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(17, 12)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "～"
        '
        'txt標準カロリーmax
        '
        Me.txt標準カロリーmax.Location = New System.Drawing.Point(360, 80)
        Me.txt標準カロリーmax.Name = "txt標準カロリーmax"
        Me.txt標準カロリーmax.Size = New System.Drawing.Size(70, 19)
        Me.txt標準カロリーmax.TabIndex = 7
        '
        'txt標準カロリーmin
        '
        Me.txt標準カロリーmin.Location = New System.Drawing.Point(261, 80)
        Me.txt標準カロリーmin.Name = "txt標準カロリーmin"
        Me.txt標準カロリーmin.Size = New System.Drawing.Size(70, 19)
        Me.txt標準カロリーmin.TabIndex = 7
        '
        'cmb仕事内容
        '
        Me.cmb仕事内容.FormattingEnabled = True
        Me.cmb仕事内容.Items.AddRange(New Object() {"軽", "中", "やや重", "重"})
        Me.cmb仕事内容.Location = New System.Drawing.Point(20, 79)
        Me.cmb仕事内容.Name = "cmb仕事内容"
        Me.cmb仕事内容.Size = New System.Drawing.Size(207, 20)
        Me.cmb仕事内容.TabIndex = 6
        '
        'txt肥満度
        '
        Me.txt肥満度.Location = New System.Drawing.Point(303, 39)
        Me.txt肥満度.Name = "txt肥満度"
        Me.txt肥満度.Size = New System.Drawing.Size(99, 19)
        Me.txt肥満度.TabIndex = 5
        '
        'txtBMI
        '
        Me.txtBMI.Location = New System.Drawing.Point(261, 39)
        Me.txtBMI.Name = "txtBMI"
        Me.txtBMI.Size = New System.Drawing.Size(36, 19)
        Me.txtBMI.TabIndex = 4
        '
        'txt標準体重
        '
        Me.txt標準体重.Location = New System.Drawing.Point(180, 39)
        Me.txt標準体重.Name = "txt標準体重"
        Me.txt標準体重.Size = New System.Drawing.Size(52, 19)
        Me.txt標準体重.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(238, 46)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(17, 12)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "kg"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(157, 46)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(17, 12)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "kg"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(75, 46)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(20, 12)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "cm"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(259, 21)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(25, 12)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "BMI"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(178, 23)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 12)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "標準体重"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(100, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "体重"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(243, 65)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(88, 12)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "標準摂取カロリー"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(18, 64)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(53, 12)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "仕事内容"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(18, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 12)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "身長"
        '
        'txt体重
        '
        Me.txt体重.Location = New System.Drawing.Point(102, 39)
        Me.txt体重.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.txt体重.Name = "txt体重"
        Me.txt体重.Size = New System.Drawing.Size(49, 19)
        Me.txt体重.TabIndex = 2
        Me.txt体重.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt身長
        '
        Me.txt身長.Location = New System.Drawing.Point(20, 39)
        Me.txt身長.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.txt身長.Name = "txt身長"
        Me.txt身長.Size = New System.Drawing.Size(49, 19)
        Me.txt身長.TabIndex = 1
        Me.txt身長.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PicAnim
        '
        Me.PicAnim.BackColor = System.Drawing.Color.Transparent
        Me.PicAnim.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PicAnim.Image = CType(resources.GetObject("PicAnim.Image"), System.Drawing.Image)
        Me.PicAnim.Location = New System.Drawing.Point(26, 128)
        Me.PicAnim.Name = "PicAnim"
        Me.PicAnim.Size = New System.Drawing.Size(300, 300)
        Me.PicAnim.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicAnim.TabIndex = 3
        Me.PicAnim.TabStop = False
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.BackColor = System.Drawing.Color.MistyRose
        Me.Button1.Font = New System.Drawing.Font("HG創英角ﾎﾟｯﾌﾟ体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button1.Location = New System.Drawing.Point(508, 407)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(100, 43)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "おしまい"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("HGP創英角ﾎﾟｯﾌﾟ体", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.HotPink
        Me.Label11.Location = New System.Drawing.Point(149, 22)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(353, 37)
        Me.Label11.TabIndex = 5
        Me.Label11.Text = "カロリー計算熊らない"
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "初心者くま目つぶり.jpg")
        Me.ImageList1.Images.SetKeyName(1, "初心者くま目つぶり2.jpg")
        Me.ImageList1.Images.SetKeyName(2, "初心者くま目つぶり3jpg.jpg")
        Me.ImageList1.Images.SetKeyName(3, "初心者くま目つぶり4.jpg")
        Me.ImageList1.Images.SetKeyName(4, "初心者くま目つぶり5.jpg")
        '
        'lbl結果
        '
        Me.lbl結果.BackColor = System.Drawing.Color.Transparent
        Me.lbl結果.Font = New System.Drawing.Font("ホリデイMDJP03", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl結果.Location = New System.Drawing.Point(71, 282)
        Me.lbl結果.Name = "lbl結果"
        Me.lbl結果.Size = New System.Drawing.Size(208, 44)
        Me.lbl結果.TabIndex = 6
        Me.lbl結果.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl詳細
        '
        Me.lbl詳細.BackColor = System.Drawing.Color.Transparent
        Me.lbl詳細.Font = New System.Drawing.Font("HG創英角ﾎﾟｯﾌﾟ体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl詳細.Location = New System.Drawing.Point(72, 336)
        Me.lbl詳細.Name = "lbl詳細"
        Me.lbl詳細.Size = New System.Drawing.Size(203, 55)
        Me.lbl詳細.TabIndex = 7
        Me.lbl詳細.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnもう一度
        '
        Me.btnもう一度.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnもう一度.BackColor = System.Drawing.Color.MistyRose
        Me.btnもう一度.Font = New System.Drawing.Font("HG創英角ﾎﾟｯﾌﾟ体", 14.25!)
        Me.btnもう一度.Location = New System.Drawing.Point(404, 407)
        Me.btnもう一度.Name = "btnもう一度"
        Me.btnもう一度.Size = New System.Drawing.Size(98, 43)
        Me.btnもう一度.TabIndex = 8
        Me.btnもう一度.Text = "もう一度"
        Me.btnもう一度.UseVisualStyleBackColor = False
        '
        'pic吹き出し
        '
        Me.pic吹き出し.BackColor = System.Drawing.Color.Transparent
        Me.pic吹き出し.Image = CType(resources.GetObject("pic吹き出し.Image"), System.Drawing.Image)
        Me.pic吹き出し.Location = New System.Drawing.Point(168, 62)
        Me.pic吹き出し.Name = "pic吹き出し"
        Me.pic吹き出し.Size = New System.Drawing.Size(229, 80)
        Me.pic吹き出し.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic吹き出し.TabIndex = 11
        Me.pic吹き出し.TabStop = False
        Me.pic吹き出し.Visible = False
        '
        'lblコメント
        '
        Me.lblコメント.BackColor = System.Drawing.Color.Transparent
        Me.lblコメント.Font = New System.Drawing.Font("HGS創英角ﾎﾟｯﾌﾟ体", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblコメント.Location = New System.Drawing.Point(185, 73)
        Me.lblコメント.Name = "lblコメント"
        Me.lblコメント.Size = New System.Drawing.Size(196, 38)
        Me.lblコメント.TabIndex = 13
        Me.lblコメント.Text = "Label12"
        Me.lblコメント.Visible = False
        '
        'colWeight
        '
        Me.colWeight.HeaderText = "体重"
        Me.colWeight.Name = "colWeight"
        Me.colWeight.ReadOnly = True
        Me.colWeight.Width = 53
        '
        'colHeight
        '
        Me.colHeight.HeaderText = "身長"
        Me.colHeight.Name = "colHeight"
        Me.colHeight.ReadOnly = True
        Me.colHeight.Width = 53
        '
        'colDate
        '
        Me.colDate.HeaderText = "日付"
        Me.colDate.Name = "colDate"
        Me.colDate.ReadOnly = True
        Me.colDate.Width = 53
        '
        'lstHistory
        '
        Me.lstHistory.AllowUserToAddRows = False
        Me.lstHistory.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.lstHistory.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.lstHistory.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.lstHistory.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colDate, Me.colHeight, Me.colWeight})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.lstHistory.DefaultCellStyle = DataGridViewCellStyle2
        Me.lstHistory.Location = New System.Drawing.Point(404, 175)
        Me.lstHistory.Name = "lstHistory"
        Me.lstHistory.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.lstHistory.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.lstHistory.RowHeadersVisible = False
        Me.lstHistory.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToDisplayedHeaders
        Me.lstHistory.RowTemplate.Height = 21
        Me.lstHistory.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.lstHistory.Size = New System.Drawing.Size(204, 200)
        Me.lstHistory.TabIndex = 9
        Me.lstHistory.Visible = False
        '
        'Graph体重
        '
        Me.Graph体重.AccessibleRole = System.Windows.Forms.AccessibleRole.TitleBar
        Me.Graph体重.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Graph体重.BackColor = System.Drawing.Color.PeachPuff
        Me.Graph体重.BackgroundImage = CType(resources.GetObject("Graph体重.BackgroundImage"), System.Drawing.Image)
        Me.Graph体重.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Graph体重.Cursor = System.Windows.Forms.Cursors.Default
        Me.Graph体重.Font = New System.Drawing.Font("HG創英角ﾎﾟｯﾌﾟ体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Graph体重.ForeColor = System.Drawing.Color.Sienna
        Me.Graph体重.IsAntiAlias = True
        Me.Graph体重.IsEnableHPan = False
        Me.Graph体重.Location = New System.Drawing.Point(332, 144)
        Me.Graph体重.Name = "Graph体重"
        Me.Graph体重.ScrollGrace = 0R
        Me.Graph体重.ScrollMaxX = 0R
        Me.Graph体重.ScrollMaxY = 0R
        Me.Graph体重.ScrollMaxY2 = 0R
        Me.Graph体重.ScrollMinX = 0R
        Me.Graph体重.ScrollMinY = 0R
        Me.Graph体重.ScrollMinY2 = 0R
        Me.Graph体重.Size = New System.Drawing.Size(276, 231)
        Me.Graph体重.TabIndex = 14
        '
        'chk体重
        '
        Me.chk体重.AutoSize = True
        Me.chk体重.BackColor = System.Drawing.Color.Transparent
        Me.chk体重.Checked = True
        Me.chk体重.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk体重.Font = New System.Drawing.Font("HGS創英角ﾎﾟｯﾌﾟ体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk体重.Location = New System.Drawing.Point(332, 385)
        Me.chk体重.Name = "chk体重"
        Me.chk体重.Size = New System.Drawing.Size(132, 16)
        Me.chk体重.TabIndex = 15
        Me.chk体重.Text = "★おもさはひみつ★"
        Me.chk体重.UseVisualStyleBackColor = False
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(638, 471)
        Me.Controls.Add(Me.chk体重)
        Me.Controls.Add(Me.Graph体重)
        Me.Controls.Add(Me.lblコメント)
        Me.Controls.Add(Me.lstHistory)
        Me.Controls.Add(Me.btnもう一度)
        Me.Controls.Add(Me.lbl詳細)
        Me.Controls.Add(Me.lbl結果)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.pic吹き出し)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.PicAnim)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMain"
        Me.Text = "カロリー計算熊らない"
        Me.TransparencyKey = System.Drawing.Color.Transparent
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.txt体重, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt身長, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicAnim, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic吹き出し, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lstHistory, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt体重 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txt身長 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txt標準体重 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtBMI As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txt肥満度 As System.Windows.Forms.TextBox
    Friend WithEvents cmb仕事内容 As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txt標準カロリーmax As System.Windows.Forms.TextBox
    Friend WithEvents txt標準カロリーmin As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents PicAnim As System.Windows.Forms.PictureBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents lbl結果 As System.Windows.Forms.Label
    Friend WithEvents lbl詳細 As System.Windows.Forms.Label
    Friend WithEvents btnもう一度 As System.Windows.Forms.Button
    Friend WithEvents pic吹き出し As System.Windows.Forms.PictureBox
    Friend WithEvents lblコメント As System.Windows.Forms.Label
    Friend WithEvents colWeight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colHeight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lstHistory As System.Windows.Forms.DataGridView
    Friend WithEvents Graph体重 As ZedGraph.ZedGraphControl
    Friend WithEvents chk体重 As System.Windows.Forms.CheckBox
End Class
