<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class google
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(google))
        Me.mygoogle = New System.Windows.Forms.WebBrowser()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.gohome = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ForwardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.stopgo = New System.Windows.Forms.ToolStripMenuItem()
        Me.searchtxt = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'mygoogle
        '
        Me.mygoogle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.mygoogle.Location = New System.Drawing.Point(0, 27)
        Me.mygoogle.MinimumSize = New System.Drawing.Size(20, 20)
        Me.mygoogle.Name = "mygoogle"
        Me.mygoogle.ScriptErrorsSuppressed = True
        Me.mygoogle.Size = New System.Drawing.Size(315, 444)
        Me.mygoogle.TabIndex = 0
        '
        'MenuStrip1
        '
        Me.MenuStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Visible
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.gohome, Me.BackToolStripMenuItem, Me.ForwardToolStripMenuItem, Me.stopgo, Me.searchtxt, Me.ToolStripMenuItem4})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.MenuStrip1.Size = New System.Drawing.Size(315, 27)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'gohome
        '
        Me.gohome.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.gohome.Image = CType(resources.GetObject("gohome.Image"), System.Drawing.Image)
        Me.gohome.Name = "gohome"
        Me.gohome.Size = New System.Drawing.Size(28, 23)
        Me.gohome.Text = "forward"
        Me.gohome.ToolTipText = "Go home"
        '
        'BackToolStripMenuItem
        '
        Me.BackToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BackToolStripMenuItem.Image = CType(resources.GetObject("BackToolStripMenuItem.Image"), System.Drawing.Image)
        Me.BackToolStripMenuItem.Name = "BackToolStripMenuItem"
        Me.BackToolStripMenuItem.Size = New System.Drawing.Size(28, 23)
        Me.BackToolStripMenuItem.Text = "back"
        Me.BackToolStripMenuItem.ToolTipText = "Go back"
        '
        'ForwardToolStripMenuItem
        '
        Me.ForwardToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ForwardToolStripMenuItem.Image = CType(resources.GetObject("ForwardToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ForwardToolStripMenuItem.Name = "ForwardToolStripMenuItem"
        Me.ForwardToolStripMenuItem.Size = New System.Drawing.Size(28, 23)
        Me.ForwardToolStripMenuItem.Text = "forward"
        Me.ForwardToolStripMenuItem.ToolTipText = "Go forward"
        '
        'stopgo
        '
        Me.stopgo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.stopgo.Image = CType(resources.GetObject("stopgo.Image"), System.Drawing.Image)
        Me.stopgo.Name = "stopgo"
        Me.stopgo.Size = New System.Drawing.Size(28, 23)
        Me.stopgo.Text = "forward"
        Me.stopgo.ToolTipText = "Stop"
        '
        'searchtxt
        '
        Me.searchtxt.DropDownWidth = 130
        Me.searchtxt.Name = "searchtxt"
        Me.searchtxt.Size = New System.Drawing.Size(150, 23)
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripMenuItem4.Image = CType(resources.GetObject("ToolStripMenuItem4.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(28, 23)
        Me.ToolStripMenuItem4.Text = "forward"
        Me.ToolStripMenuItem4.ToolTipText = "Search"
        '
        'google
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.mygoogle)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Name = "google"
        Me.Size = New System.Drawing.Size(315, 471)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents mygoogle As System.Windows.Forms.WebBrowser
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents BackToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ForwardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents searchtxt As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents gohome As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents stopgo As System.Windows.Forms.ToolStripMenuItem

End Class
