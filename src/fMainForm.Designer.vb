<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fMainForm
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fMainForm))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.txtTatemae2 = New System.Windows.Forms.TextBox
        Me.txtHonne2 = New System.Windows.Forms.TextBox
        Me.btEnd = New System.Windows.Forms.Button
        Me.btOboe = New System.Windows.Forms.Button
        Me.btNext = New System.Windows.Forms.Button
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.Label1 = New System.Windows.Forms.Label
        Me.btHelp = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.btClear = New System.Windows.Forms.Button
        Me.btReadMe = New System.Windows.Forms.Button
        Me.Version = New System.Windows.Forms.Label
        Me.txtTatemae = New System.Windows.Forms.TextBox
        Me.txtHonne = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.btDelete = New System.Windows.Forms.Button
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Lavender
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(14, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(592, 387)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'txtTatemae2
        '
        Me.txtTatemae2.BackColor = System.Drawing.Color.White
        Me.txtTatemae2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTatemae2.Font = New System.Drawing.Font("AR P丸ゴシック体M", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTatemae2.Location = New System.Drawing.Point(56, 58)
        Me.txtTatemae2.MaxLength = 60
        Me.txtTatemae2.Multiline = True
        Me.txtTatemae2.Name = "txtTatemae2"
        Me.txtTatemae2.ReadOnly = True
        Me.txtTatemae2.Size = New System.Drawing.Size(127, 87)
        Me.txtTatemae2.TabIndex = 3
        Me.txtTatemae2.TabStop = False
        Me.txtTatemae2.Text = "１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３" & _
            "４５６７８９０１２３４５６７８９０１２３４５６７８９０"
        '
        'txtHonne2
        '
        Me.txtHonne2.BackColor = System.Drawing.Color.Black
        Me.txtHonne2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtHonne2.Font = New System.Drawing.Font("ＤＦ綜藝体W7", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtHonne2.ForeColor = System.Drawing.Color.White
        Me.txtHonne2.Location = New System.Drawing.Point(348, 215)
        Me.txtHonne2.MaxLength = 60
        Me.txtHonne2.Multiline = True
        Me.txtHonne2.Name = "txtHonne2"
        Me.txtHonne2.ReadOnly = True
        Me.txtHonne2.Size = New System.Drawing.Size(154, 77)
        Me.txtHonne2.TabIndex = 4
        Me.txtHonne2.TabStop = False
        Me.txtHonne2.Text = "１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３" & _
            "４５６７８９０１２３４５６７８９０"
        '
        'btEnd
        '
        Me.btEnd.BackColor = System.Drawing.Color.White
        Me.btEnd.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btEnd.Image = CType(resources.GetObject("btEnd.Image"), System.Drawing.Image)
        Me.btEnd.Location = New System.Drawing.Point(148, 515)
        Me.btEnd.Name = "btEnd"
        Me.btEnd.Size = New System.Drawing.Size(111, 25)
        Me.btEnd.TabIndex = 5
        Me.btEnd.Text = "おわり"
        Me.btEnd.UseVisualStyleBackColor = False
        '
        'btOboe
        '
        Me.btOboe.BackColor = System.Drawing.Color.White
        Me.btOboe.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btOboe.Image = CType(resources.GetObject("btOboe.Image"), System.Drawing.Image)
        Me.btOboe.Location = New System.Drawing.Point(382, 483)
        Me.btOboe.Name = "btOboe"
        Me.btOboe.Size = New System.Drawing.Size(111, 25)
        Me.btOboe.TabIndex = 3
        Me.btOboe.Text = "おぼえる"
        Me.btOboe.UseVisualStyleBackColor = False
        '
        'btNext
        '
        Me.btNext.BackColor = System.Drawing.Color.White
        Me.btNext.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btNext.Image = CType(resources.GetObject("btNext.Image"), System.Drawing.Image)
        Me.btNext.Location = New System.Drawing.Point(148, 483)
        Me.btNext.Name = "btNext"
        Me.btNext.Size = New System.Drawing.Size(111, 25)
        Me.btNext.TabIndex = 0
        Me.btNext.Text = "らんだむ"
        Me.btNext.UseVisualStyleBackColor = False
        '
        'DataGridView1
        '
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(10, 12)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowTemplate.Height = 21
        Me.DataGridView1.Size = New System.Drawing.Size(10, 10)
        Me.DataGridView1.TabIndex = 9
        Me.DataGridView1.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(19, 376)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(164, 12)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "ZalroNix. All rights reserved."
        '
        'btHelp
        '
        Me.btHelp.BackColor = System.Drawing.Color.White
        Me.btHelp.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btHelp.Image = CType(resources.GetObject("btHelp.Image"), System.Drawing.Image)
        Me.btHelp.Location = New System.Drawing.Point(31, 515)
        Me.btHelp.Name = "btHelp"
        Me.btHelp.Size = New System.Drawing.Size(111, 25)
        Me.btHelp.TabIndex = 7
        Me.btHelp.Text = "つかいかた"
        Me.btHelp.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Lavender
        Me.Label2.Font = New System.Drawing.Font("AR丸ゴシック体M", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(278, 58)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(296, 32)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "いつもニコニコ「ふきだしちゃん」" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "さてさて、その黒いお腹の中の本音は？"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Lavender
        Me.Label3.Font = New System.Drawing.Font("AR丸ゴシック体M", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(254, 31)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(142, 19)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "ふきだしちゃん"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btClear
        '
        Me.btClear.BackColor = System.Drawing.Color.White
        Me.btClear.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btClear.Image = CType(resources.GetObject("btClear.Image"), System.Drawing.Image)
        Me.btClear.Location = New System.Drawing.Point(499, 483)
        Me.btClear.Name = "btClear"
        Me.btClear.Size = New System.Drawing.Size(111, 25)
        Me.btClear.TabIndex = 4
        Me.btClear.Text = " ことばくりあ"
        Me.btClear.UseVisualStyleBackColor = False
        '
        'btReadMe
        '
        Me.btReadMe.BackColor = System.Drawing.Color.White
        Me.btReadMe.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btReadMe.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btReadMe.Image = CType(resources.GetObject("btReadMe.Image"), System.Drawing.Image)
        Me.btReadMe.Location = New System.Drawing.Point(31, 483)
        Me.btReadMe.Name = "btReadMe"
        Me.btReadMe.Size = New System.Drawing.Size(111, 25)
        Me.btReadMe.TabIndex = 6
        Me.btReadMe.Text = " りーどみー"
        Me.btReadMe.UseVisualStyleBackColor = False
        '
        'Version
        '
        Me.Version.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Version.BackColor = System.Drawing.Color.Transparent
        Me.Version.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Version.Location = New System.Drawing.Point(369, 515)
        Me.Version.Name = "Version"
        Me.Version.Size = New System.Drawing.Size(241, 20)
        Me.Version.TabIndex = 16
        Me.Version.Text = "Version {0}.{1:00}"
        Me.Version.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTatemae
        '
        Me.txtTatemae.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTatemae.Location = New System.Drawing.Point(56, 418)
        Me.txtTatemae.MaxLength = 50
        Me.txtTatemae.Multiline = True
        Me.txtTatemae.Name = "txtTatemae"
        Me.txtTatemae.Size = New System.Drawing.Size(554, 25)
        Me.txtTatemae.TabIndex = 1
        Me.txtTatemae.Text = "１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３" & _
            "４５６７８９０１２３４５６７８９０１２３４５６７８９０"
        '
        'txtHonne
        '
        Me.txtHonne.BackColor = System.Drawing.Color.Black
        Me.txtHonne.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtHonne.ForeColor = System.Drawing.Color.White
        Me.txtHonne.Location = New System.Drawing.Point(56, 452)
        Me.txtHonne.MaxLength = 50
        Me.txtHonne.Multiline = True
        Me.txtHonne.Name = "txtHonne"
        Me.txtHonne.Size = New System.Drawing.Size(554, 25)
        Me.txtHonne.TabIndex = 2
        Me.txtHonne.Text = "１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３" & _
            "４５６７８９０１２３４５６７８９０１２３４５６７８９０"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 424)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 12)
        Me.Label4.TabIndex = 19
        Me.Label4.Text = "たてまえ"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(14, 458)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(36, 12)
        Me.Label5.TabIndex = 20
        Me.Label5.Text = "ほんね"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btDelete
        '
        Me.btDelete.BackColor = System.Drawing.Color.White
        Me.btDelete.Enabled = False
        Me.btDelete.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btDelete.Image = CType(resources.GetObject("btDelete.Image"), System.Drawing.Image)
        Me.btDelete.Location = New System.Drawing.Point(265, 483)
        Me.btDelete.Name = "btDelete"
        Me.btDelete.Size = New System.Drawing.Size(111, 25)
        Me.btDelete.TabIndex = 21
        Me.btDelete.Text = "さくじょ"
        Me.btDelete.UseVisualStyleBackColor = False
        '
        'fMainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(622, 545)
        Me.Controls.Add(Me.btDelete)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtHonne)
        Me.Controls.Add(Me.txtTatemae)
        Me.Controls.Add(Me.Version)
        Me.Controls.Add(Me.btReadMe)
        Me.Controls.Add(Me.btClear)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btHelp)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.btNext)
        Me.Controls.Add(Me.btOboe)
        Me.Controls.Add(Me.btEnd)
        Me.Controls.Add(Me.txtHonne2)
        Me.Controls.Add(Me.txtTatemae2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "fMainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ふきだしちゃん"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents txtTatemae2 As System.Windows.Forms.TextBox
    Friend WithEvents txtHonne2 As System.Windows.Forms.TextBox
    Friend WithEvents btEnd As System.Windows.Forms.Button
    Friend WithEvents btOboe As System.Windows.Forms.Button
    Friend WithEvents btNext As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btHelp As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btClear As System.Windows.Forms.Button
    Friend WithEvents btReadMe As System.Windows.Forms.Button
    Friend WithEvents Version As System.Windows.Forms.Label
    Friend WithEvents txtTatemae As System.Windows.Forms.TextBox
    Friend WithEvents txtHonne As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btDelete As System.Windows.Forms.Button

End Class
