<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.YCNT = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.XCNT = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.BtnMakeArtImage = New System.Windows.Forms.Button
        Me.PictureArt = New System.Windows.Forms.PictureBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.PictureOrg = New System.Windows.Forms.PictureBox
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.PictureArt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureOrg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Location = New System.Drawing.Point(1, 3)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1130, 750)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.YCNT)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.XCNT)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.BtnMakeArtImage)
        Me.TabPage1.Controls.Add(Me.PictureArt)
        Me.TabPage1.Controls.Add(Me.TextBox1)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.Panel1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 21)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1122, 725)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "画像選択と分割イメージ"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'YCNT
        '
        Me.YCNT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.YCNT.Location = New System.Drawing.Point(940, 10)
        Me.YCNT.Name = "YCNT"
        Me.YCNT.Size = New System.Drawing.Size(29, 19)
        Me.YCNT.TabIndex = 20
        Me.YCNT.Text = "40"
        Me.YCNT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(920, 14)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(23, 12)
        Me.Label13.TabIndex = 19
        Me.Label13.Text = "たて"
        '
        'XCNT
        '
        Me.XCNT.Location = New System.Drawing.Point(875, 10)
        Me.XCNT.Name = "XCNT"
        Me.XCNT.Size = New System.Drawing.Size(30, 19)
        Me.XCNT.TabIndex = 18
        Me.XCNT.Text = "30"
        Me.XCNT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(861, 13)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(17, 12)
        Me.Label12.TabIndex = 17
        Me.Label12.Text = "横"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.DarkGray
        Me.Label11.Location = New System.Drawing.Point(752, 7)
        Me.Label11.Name = "Label11"
        Me.Label11.Padding = New System.Windows.Forms.Padding(5, 5, 0, 0)
        Me.Label11.Size = New System.Drawing.Size(94, 21)
        Me.Label11.TabIndex = 5
        Me.Label11.Text = "サイズ(分割数）"
        '
        'BtnMakeArtImage
        '
        Me.BtnMakeArtImage.BackColor = System.Drawing.Color.YellowGreen
        Me.BtnMakeArtImage.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnMakeArtImage.Location = New System.Drawing.Point(566, 4)
        Me.BtnMakeArtImage.Name = "BtnMakeArtImage"
        Me.BtnMakeArtImage.Size = New System.Drawing.Size(142, 28)
        Me.BtnMakeArtImage.TabIndex = 4
        Me.BtnMakeArtImage.Text = "　イメージ作成"
        Me.BtnMakeArtImage.UseVisualStyleBackColor = False
        '
        'PictureArt
        '
        Me.PictureArt.BackColor = System.Drawing.Color.Gray
        Me.PictureArt.Location = New System.Drawing.Point(566, 35)
        Me.PictureArt.Name = "PictureArt"
        Me.PictureArt.Padding = New System.Windows.Forms.Padding(5)
        Me.PictureArt.Size = New System.Drawing.Size(550, 650)
        Me.PictureArt.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureArt.TabIndex = 3
        Me.PictureArt.TabStop = False
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(172, 7)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(335, 19)
        Me.TextBox1.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(169, 12)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "元イメージ　DragDropしてください。"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.PictureOrg)
        Me.Panel1.Location = New System.Drawing.Point(7, 32)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(600, 800)
        Me.Panel1.TabIndex = 0
        '
        'PictureOrg
        '
        Me.PictureOrg.BackColor = System.Drawing.Color.Olive
        Me.PictureOrg.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureOrg.Location = New System.Drawing.Point(3, 3)
        Me.PictureOrg.Name = "PictureOrg"
        Me.PictureOrg.Padding = New System.Windows.Forms.Padding(5)
        Me.PictureOrg.Size = New System.Drawing.Size(550, 650)
        Me.PictureOrg.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureOrg.TabIndex = 0
        Me.PictureOrg.TabStop = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1135, 816)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "Form1"
        Me.Text = "ハナとソラのビーズペイント　2009　SampleAuthor"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.PictureArt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.PictureOrg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PictureOrg As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BtnMakeArtImage As System.Windows.Forms.Button
    Friend WithEvents PictureArt As System.Windows.Forms.PictureBox
    Friend WithEvents YCNT As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents XCNT As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label

End Class
