<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class license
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(license))
        Me.licencebox = New System.Windows.Forms.RichTextBox()
        Me.SuspendLayout()
        '
        'licencebox
        '
        Me.licencebox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.licencebox.Location = New System.Drawing.Point(0, 0)
        Me.licencebox.Name = "licencebox"
        Me.licencebox.ReadOnly = True
        Me.licencebox.Size = New System.Drawing.Size(532, 341)
        Me.licencebox.TabIndex = 0
        Me.licencebox.Text = ""
        '
        'license
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(532, 341)
        Me.Controls.Add(Me.licencebox)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "license"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "License agreement"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents licencebox As System.Windows.Forms.RichTextBox
End Class
