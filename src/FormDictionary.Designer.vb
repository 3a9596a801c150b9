<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormDictionary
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormDictionary))
        Me.SB = New System.Windows.Forms.TextBox
        Me.GoB = New System.Windows.Forms.Button
        Me.LabelSearch = New System.Windows.Forms.Label
        Me.transText = New System.Windows.Forms.RichTextBox
        Me.LabelDef = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.btnHelp = New System.Windows.Forms.Button
        Me.btnAboutApp = New System.Windows.Forms.Button
        Me.BtnAboutDev = New System.Windows.Forms.Button
        Me.LabelMsg = New System.Windows.Forms.Label
        Me.LabelContact = New System.Windows.Forms.Label
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SB
        '
        Me.SB.Font = New System.Drawing.Font("Saysettha OT", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.SB.Location = New System.Drawing.Point(12, 51)
        Me.SB.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SB.Name = "SB"
        Me.SB.Size = New System.Drawing.Size(306, 30)
        Me.SB.TabIndex = 19
        '
        'GoB
        '
        Me.GoB.BackColor = System.Drawing.SystemColors.Control
        Me.GoB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GoB.ForeColor = System.Drawing.Color.Indigo
        Me.GoB.Location = New System.Drawing.Point(324, 51)
        Me.GoB.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GoB.Name = "GoB"
        Me.GoB.Size = New System.Drawing.Size(180, 28)
        Me.GoB.TabIndex = 20
        Me.GoB.Text = "Translate"
        Me.GoB.UseVisualStyleBackColor = False
        '
        'LabelSearch
        '
        Me.LabelSearch.Font = New System.Drawing.Font("Phetsarath OT", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LabelSearch.ForeColor = System.Drawing.Color.Indigo
        Me.LabelSearch.Location = New System.Drawing.Point(12, 20)
        Me.LabelSearch.Name = "LabelSearch"
        Me.LabelSearch.Size = New System.Drawing.Size(252, 27)
        Me.LabelSearch.TabIndex = 18
        Me.LabelSearch.Text = "ຄົ້ນຫາຄໍາສັບພາສາລາວ ຫຼື ອັງກິດ :"
        Me.LabelSearch.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'transText
        '
        Me.transText.AcceptsTab = True
        Me.transText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.transText.BackColor = System.Drawing.Color.White
        Me.transText.Font = New System.Drawing.Font("Phetsarath OT", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.transText.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.transText.Location = New System.Drawing.Point(12, 119)
        Me.transText.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.transText.Name = "transText"
        Me.transText.ReadOnly = True
        Me.transText.Size = New System.Drawing.Size(606, 313)
        Me.transText.TabIndex = 21
        Me.transText.Text = ""
        '
        'LabelDef
        '
        Me.LabelDef.Font = New System.Drawing.Font("Phetsarath OT", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDef.ForeColor = System.Drawing.Color.Indigo
        Me.LabelDef.Location = New System.Drawing.Point(12, 88)
        Me.LabelDef.Name = "LabelDef"
        Me.LabelDef.Size = New System.Drawing.Size(102, 27)
        Me.LabelDef.TabIndex = 22
        Me.LabelDef.Text = "ຄໍາອະທິບາຍ :"
        Me.LabelDef.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(-3, 0)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(633, 118)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 23
        Me.PictureBox1.TabStop = False
        '
        'btnHelp
        '
        Me.btnHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnHelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHelp.Location = New System.Drawing.Point(598, 8)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(20, 19)
        Me.btnHelp.TabIndex = 24
        Me.btnHelp.Text = "..."
        Me.btnHelp.UseVisualStyleBackColor = True
        '
        'btnAboutApp
        '
        Me.btnAboutApp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAboutApp.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAboutApp.Location = New System.Drawing.Point(575, 8)
        Me.btnAboutApp.Name = "btnAboutApp"
        Me.btnAboutApp.Size = New System.Drawing.Size(20, 19)
        Me.btnAboutApp.TabIndex = 25
        Me.btnAboutApp.Text = "..."
        Me.btnAboutApp.UseVisualStyleBackColor = True
        '
        'BtnAboutDev
        '
        Me.BtnAboutDev.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnAboutDev.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAboutDev.Location = New System.Drawing.Point(551, 8)
        Me.BtnAboutDev.Name = "BtnAboutDev"
        Me.BtnAboutDev.Size = New System.Drawing.Size(20, 19)
        Me.BtnAboutDev.TabIndex = 26
        Me.BtnAboutDev.Text = "..."
        Me.BtnAboutDev.UseVisualStyleBackColor = True
        '
        'LabelMsg
        '
        Me.LabelMsg.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelMsg.Font = New System.Drawing.Font("Phetsarath OT", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMsg.ForeColor = System.Drawing.Color.Indigo
        Me.LabelMsg.Location = New System.Drawing.Point(449, 30)
        Me.LabelMsg.Name = "LabelMsg"
        Me.LabelMsg.Size = New System.Drawing.Size(171, 20)
        Me.LabelMsg.TabIndex = 27
        Me.LabelMsg.Text = "Label3"
        Me.LabelMsg.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelContact
        '
        Me.LabelContact.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelContact.BackColor = System.Drawing.SystemColors.Info
        Me.LabelContact.Font = New System.Drawing.Font("Phetsarath OT", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LabelContact.ForeColor = System.Drawing.Color.Indigo
        Me.LabelContact.Location = New System.Drawing.Point(-3, 436)
        Me.LabelContact.Name = "LabelContact"
        Me.LabelContact.Size = New System.Drawing.Size(633, 21)
        Me.LabelContact.TabIndex = 28
        Me.LabelContact.Text = "Example Language Project - Lao PDR."
        Me.LabelContact.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FormDictionary
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(630, 457)
        Me.Controls.Add(Me.LabelContact)
        Me.Controls.Add(Me.LabelMsg)
        Me.Controls.Add(Me.BtnAboutDev)
        Me.Controls.Add(Me.btnAboutApp)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.LabelDef)
        Me.Controls.Add(Me.LabelSearch)
        Me.Controls.Add(Me.SB)
        Me.Controls.Add(Me.GoB)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.transText)
        Me.Font = New System.Drawing.Font("Phetsarath OT", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "FormDictionary"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Lao-English-Lao Dictionary 2.0"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SB As System.Windows.Forms.TextBox
    Friend WithEvents GoB As System.Windows.Forms.Button
    Friend WithEvents LabelSearch As System.Windows.Forms.Label
    Friend WithEvents transText As System.Windows.Forms.RichTextBox
    Friend WithEvents LabelDef As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents btnAboutApp As System.Windows.Forms.Button
    Friend WithEvents BtnAboutDev As System.Windows.Forms.Button
    Friend WithEvents LabelMsg As System.Windows.Forms.Label
    Friend WithEvents LabelContact As System.Windows.Forms.Label

End Class
