<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm質問体重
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm質問体重))
        Me.btnOK = New System.Windows.Forms.Button()
        Me.lbl質問 = New System.Windows.Forms.Label()
        Me.txt体重 = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        CType(Me.txt体重, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.BackColor = System.Drawing.Color.MistyRose
        Me.btnOK.Font = New System.Drawing.Font("HG創英角ﾎﾟｯﾌﾟ体", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnOK.Location = New System.Drawing.Point(236, 84)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(109, 42)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "おっけー"
        Me.btnOK.UseVisualStyleBackColor = False
        '
        'lbl質問
        '
        Me.lbl質問.BackColor = System.Drawing.Color.Transparent
        Me.lbl質問.Font = New System.Drawing.Font("ホリデイMDJP03", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl質問.Location = New System.Drawing.Point(21, 9)
        Me.lbl質問.Name = "lbl質問"
        Me.lbl質問.Size = New System.Drawing.Size(469, 68)
        Me.lbl質問.TabIndex = 1
        Me.lbl質問.Text = "言いたくないだろうけど" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "体重を入力してね"
        '
        'txt体重
        '
        Me.txt体重.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txt体重.Font = New System.Drawing.Font("HG創英角ﾎﾟｯﾌﾟ体", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt体重.Location = New System.Drawing.Point(27, 90)
        Me.txt体重.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.txt体重.Name = "txt体重"
        Me.txt体重.Size = New System.Drawing.Size(79, 31)
        Me.txt体重.TabIndex = 2
        Me.txt体重.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt体重.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(112, 109)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(17, 12)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "kg"
        '
        'frm質問体重
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(370, 134)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txt体重)
        Me.Controls.Add(Me.lbl質問)
        Me.Controls.Add(Me.btnOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frm質問体重"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "frm質問体重"
        CType(Me.txt体重, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents lbl質問 As System.Windows.Forms.Label
    Friend WithEvents txt体重 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
