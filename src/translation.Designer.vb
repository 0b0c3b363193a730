<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class translation
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(translation))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.replacebtn = New System.Windows.Forms.Button()
        Me.insertbtn = New System.Windows.Forms.Button()
        Me.mypic = New System.Windows.Forms.PictureBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.myweb = New System.Windows.Forms.WebBrowser()
        Me.transTxt = New System.Windows.Forms.RichTextBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.TransBtn = New System.Windows.Forms.Button()
        Me.langCombo = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.resultTxt = New System.Windows.Forms.RichTextBox()
        Me.mytooltip = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1.SuspendLayout()
        CType(Me.mypic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Panel1.Controls.Add(Me.replacebtn)
        Me.Panel1.Controls.Add(Me.insertbtn)
        Me.Panel1.Controls.Add(Me.mypic)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 390)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(281, 69)
        Me.Panel1.TabIndex = 0
        '
        'replacebtn
        '
        Me.replacebtn.BackColor = System.Drawing.Color.Transparent
        Me.replacebtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.replacebtn.Image = CType(resources.GetObject("replacebtn.Image"), System.Drawing.Image)
        Me.replacebtn.Location = New System.Drawing.Point(71, 3)
        Me.replacebtn.Name = "replacebtn"
        Me.replacebtn.Size = New System.Drawing.Size(60, 60)
        Me.replacebtn.TabIndex = 5
        Me.replacebtn.Tag = "Replace selected text with translated text in your active document"
        Me.replacebtn.UseVisualStyleBackColor = False
        '
        'insertbtn
        '
        Me.insertbtn.BackColor = System.Drawing.Color.Transparent
        Me.insertbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.insertbtn.Image = CType(resources.GetObject("insertbtn.Image"), System.Drawing.Image)
        Me.insertbtn.Location = New System.Drawing.Point(6, 3)
        Me.insertbtn.Name = "insertbtn"
        Me.insertbtn.Size = New System.Drawing.Size(60, 60)
        Me.insertbtn.TabIndex = 4
        Me.insertbtn.Tag = "Insert translated text to your active document"
        Me.insertbtn.UseVisualStyleBackColor = False
        '
        'mypic
        '
        Me.mypic.BackColor = System.Drawing.Color.Transparent
        Me.mypic.Dock = System.Windows.Forms.DockStyle.Right
        Me.mypic.Image = CType(resources.GetObject("mypic.Image"), System.Drawing.Image)
        Me.mypic.Location = New System.Drawing.Point(205, 0)
        Me.mypic.Name = "mypic"
        Me.mypic.Size = New System.Drawing.Size(76, 69)
        Me.mypic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.mypic.TabIndex = 3
        Me.mypic.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(281, 34)
        Me.Panel2.TabIndex = 1
        '
        'myweb
        '
        Me.myweb.Location = New System.Drawing.Point(57, 88)
        Me.myweb.MinimumSize = New System.Drawing.Size(20, 20)
        Me.myweb.Name = "myweb"
        Me.myweb.Size = New System.Drawing.Size(128, 34)
        Me.myweb.TabIndex = 0
        Me.myweb.Visible = False
        '
        'transTxt
        '
        Me.transTxt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.transTxt.Dock = System.Windows.Forms.DockStyle.Top
        Me.transTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.transTxt.Location = New System.Drawing.Point(0, 34)
        Me.transTxt.Name = "transTxt"
        Me.transTxt.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.transTxt.Size = New System.Drawing.Size(281, 187)
        Me.transTxt.TabIndex = 0
        Me.transTxt.Text = ""
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Panel3.Controls.Add(Me.TransBtn)
        Me.Panel3.Controls.Add(Me.langCombo)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 221)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(281, 51)
        Me.Panel3.TabIndex = 2
        '
        'TransBtn
        '
        Me.TransBtn.BackColor = System.Drawing.Color.Transparent
        Me.TransBtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TransBtn.Image = CType(resources.GetObject("TransBtn.Image"), System.Drawing.Image)
        Me.TransBtn.Location = New System.Drawing.Point(225, 3)
        Me.TransBtn.Name = "TransBtn"
        Me.TransBtn.Size = New System.Drawing.Size(51, 45)
        Me.TransBtn.TabIndex = 2
        Me.TransBtn.Tag = "Translate it"
        Me.TransBtn.UseVisualStyleBackColor = False
        '
        'langCombo
        '
        Me.langCombo.FormattingEnabled = True
        Me.langCombo.Items.AddRange(New Object() {"English", "French", "Spanish", "Arabic", "German", "Chinese", "Japanese", "Russian", "Portuguese", "Greek", "Italian", "Dutch", "Danish", "Swedish", "Irish", "Hindi", "Turkish", "Persian", "Hebrew"})
        Me.langCombo.Location = New System.Drawing.Point(98, 15)
        Me.langCombo.Name = "langCombo"
        Me.langCombo.Size = New System.Drawing.Size(121, 21)
        Me.langCombo.TabIndex = 1
        Me.langCombo.Text = "English"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(11, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(87, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Translate To :"
        '
        'resultTxt
        '
        Me.resultTxt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.resultTxt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.resultTxt.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.resultTxt.Location = New System.Drawing.Point(0, 272)
        Me.resultTxt.Name = "resultTxt"
        Me.resultTxt.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.resultTxt.Size = New System.Drawing.Size(281, 118)
        Me.resultTxt.TabIndex = 3
        Me.resultTxt.Text = ""
        '
        'translation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.resultTxt)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.transTxt)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.myweb)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "translation"
        Me.Size = New System.Drawing.Size(281, 459)
        Me.Panel1.ResumeLayout(False)
        CType(Me.mypic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents transTxt As System.Windows.Forms.RichTextBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents resultTxt As System.Windows.Forms.RichTextBox
    Friend WithEvents TransBtn As System.Windows.Forms.Button
    Friend WithEvents langCombo As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents myweb As System.Windows.Forms.WebBrowser
    Friend WithEvents mypic As System.Windows.Forms.PictureBox
    Friend WithEvents replacebtn As System.Windows.Forms.Button
    Friend WithEvents insertbtn As System.Windows.Forms.Button
    Friend WithEvents mytooltip As System.Windows.Forms.ToolTip
End Class
