<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SEOindexbooster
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SEOindexbooster))
        Me.domainbox = New System.Windows.Forms.TextBox()
        Me.gobutton = New System.Windows.Forms.Button()
        Me.lblstatus = New System.Windows.Forms.Label()
        Me.ProgressBar = New System.Windows.Forms.ProgressBar()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.weburlbrowser = New System.Windows.Forms.WebBrowser()
        Me.urlbox = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rbextensive = New System.Windows.Forms.RadioButton()
        Me.rbnormal = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ProgramToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CheckForUpdatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DatabaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UpdateDatabaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LicenseAgreementToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContactToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.WwwseoindexboostercomToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblclose = New System.Windows.Forms.Label()
        Me.AutomaticUpdater = New wyDay.Controls.AutomaticUpdater()
        Me.waittimer = New System.Windows.Forms.Timer(Me.components)
        Me.webadbrowser = New System.Windows.Forms.WebBrowser()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.AutomaticUpdater, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'domainbox
        '
        Me.domainbox.Location = New System.Drawing.Point(91, 13)
        Me.domainbox.Name = "domainbox"
        Me.domainbox.Size = New System.Drawing.Size(450, 20)
        Me.domainbox.TabIndex = 1
        Me.domainbox.Text = "domain.com"
        '
        'gobutton
        '
        Me.gobutton.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gobutton.ForeColor = System.Drawing.Color.Red
        Me.gobutton.Location = New System.Drawing.Point(547, 11)
        Me.gobutton.Name = "gobutton"
        Me.gobutton.Size = New System.Drawing.Size(261, 45)
        Me.gobutton.TabIndex = 2
        Me.gobutton.Text = "Go!"
        Me.gobutton.UseVisualStyleBackColor = True
        '
        'lblstatus
        '
        Me.lblstatus.AutoSize = True
        Me.lblstatus.Location = New System.Drawing.Point(88, 20)
        Me.lblstatus.Name = "lblstatus"
        Me.lblstatus.Size = New System.Drawing.Size(22, 13)
        Me.lblstatus.TabIndex = 6
        Me.lblstatus.Text = "xxx"
        '
        'ProgressBar
        '
        Me.ProgressBar.Location = New System.Drawing.Point(91, 45)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Size = New System.Drawing.Size(723, 18)
        Me.ProgressBar.TabIndex = 7
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.ProgressBar)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.lblstatus)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 121)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(820, 69)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Status"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(7, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Progress:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Current status:"
        '
        'weburlbrowser
        '
        Me.weburlbrowser.Location = New System.Drawing.Point(381, 209)
        Me.weburlbrowser.MinimumSize = New System.Drawing.Size(20, 20)
        Me.weburlbrowser.Name = "weburlbrowser"
        Me.weburlbrowser.ScriptErrorsSuppressed = True
        Me.weburlbrowser.ScrollBarsEnabled = False
        Me.weburlbrowser.Size = New System.Drawing.Size(451, 138)
        Me.weburlbrowser.TabIndex = 8
        Me.weburlbrowser.Visible = False
        '
        'urlbox
        '
        Me.urlbox.Location = New System.Drawing.Point(12, 209)
        Me.urlbox.Multiline = True
        Me.urlbox.Name = "urlbox"
        Me.urlbox.Size = New System.Drawing.Size(157, 138)
        Me.urlbox.TabIndex = 9
        Me.urlbox.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rbextensive)
        Me.GroupBox2.Controls.Add(Me.rbnormal)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.domainbox)
        Me.GroupBox2.Controls.Add(Me.gobutton)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 27)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(820, 88)
        Me.GroupBox2.TabIndex = 9
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Input"
        '
        'rbextensive
        '
        Me.rbextensive.AutoSize = True
        Me.rbextensive.Location = New System.Drawing.Point(91, 62)
        Me.rbextensive.Name = "rbextensive"
        Me.rbextensive.Size = New System.Drawing.Size(501, 17)
        Me.rbextensive.TabIndex = 11
        Me.rbextensive.Text = "Extensive mode (slower, sends request to every url and fully loads the page, more " & _
    "chance for succes)"
        Me.rbextensive.UseVisualStyleBackColor = True
        '
        'rbnormal
        '
        Me.rbnormal.AutoSize = True
        Me.rbnormal.Checked = True
        Me.rbnormal.Location = New System.Drawing.Point(91, 39)
        Me.rbnormal.Name = "rbnormal"
        Me.rbnormal.Size = New System.Drawing.Size(364, 17)
        Me.rbnormal.TabIndex = 10
        Me.rbnormal.TabStop = True
        Me.rbnormal.Text = "Normal mode (faster, sends request to every url, does not load the page)"
        Me.rbnormal.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(7, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(32, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "URL:"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ProgramToolStripMenuItem, Me.DatabaseToolStripMenuItem, Me.AboutToolStripMenuItem, Me.ToolStripMenuItem1, Me.WwwseoindexboostercomToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(844, 24)
        Me.MenuStrip1.TabIndex = 10
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ProgramToolStripMenuItem
        '
        Me.ProgramToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CheckForUpdatesToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.ProgramToolStripMenuItem.Name = "ProgramToolStripMenuItem"
        Me.ProgramToolStripMenuItem.Size = New System.Drawing.Size(65, 20)
        Me.ProgramToolStripMenuItem.Text = "Program"
        '
        'CheckForUpdatesToolStripMenuItem
        '
        Me.CheckForUpdatesToolStripMenuItem.Name = "CheckForUpdatesToolStripMenuItem"
        Me.CheckForUpdatesToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.CheckForUpdatesToolStripMenuItem.Text = "Check for updates"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'DatabaseToolStripMenuItem
        '
        Me.DatabaseToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UpdateDatabaseToolStripMenuItem})
        Me.DatabaseToolStripMenuItem.Name = "DatabaseToolStripMenuItem"
        Me.DatabaseToolStripMenuItem.Size = New System.Drawing.Size(67, 20)
        Me.DatabaseToolStripMenuItem.Text = "Database"
        '
        'UpdateDatabaseToolStripMenuItem
        '
        Me.UpdateDatabaseToolStripMenuItem.Name = "UpdateDatabaseToolStripMenuItem"
        Me.UpdateDatabaseToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.UpdateDatabaseToolStripMenuItem.Text = "Update database"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem1, Me.LicenseAgreementToolStripMenuItem, Me.ContactToolStripMenuItem})
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(52, 20)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'AboutToolStripMenuItem1
        '
        Me.AboutToolStripMenuItem1.Name = "AboutToolStripMenuItem1"
        Me.AboutToolStripMenuItem1.Size = New System.Drawing.Size(116, 22)
        Me.AboutToolStripMenuItem1.Text = "About"
        '
        'LicenseAgreementToolStripMenuItem
        '
        Me.LicenseAgreementToolStripMenuItem.Name = "LicenseAgreementToolStripMenuItem"
        Me.LicenseAgreementToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.LicenseAgreementToolStripMenuItem.Text = "License"
        '
        'ContactToolStripMenuItem
        '
        Me.ContactToolStripMenuItem.Name = "ContactToolStripMenuItem"
        Me.ContactToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.ContactToolStripMenuItem.Text = "Contact"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(12, 20)
        '
        'WwwseoindexboostercomToolStripMenuItem
        '
        Me.WwwseoindexboostercomToolStripMenuItem.Name = "WwwseoindexboostercomToolStripMenuItem"
        Me.WwwseoindexboostercomToolStripMenuItem.Size = New System.Drawing.Size(162, 20)
        Me.WwwseoindexboostercomToolStripMenuItem.Text = "www.rankhelper.example"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(19, 193)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(541, 13)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Do you like this tool? You can always visit one of these advertisements or make a " & _
    "donation to support the creator:"
        '
        'lblclose
        '
        Me.lblclose.AutoSize = True
        Me.lblclose.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblclose.Location = New System.Drawing.Point(787, 193)
        Me.lblclose.Name = "lblclose"
        Me.lblclose.Size = New System.Drawing.Size(45, 13)
        Me.lblclose.TabIndex = 12
        Me.lblclose.Text = "[close]"
        Me.lblclose.Visible = False
        '
        'AutomaticUpdater
        '
        Me.AutomaticUpdater.ContainerForm = Me
        Me.AutomaticUpdater.GUID = "da6bdde7-b44c-4530-acef-d32f822e3ac6"
        Me.AutomaticUpdater.Location = New System.Drawing.Point(381, 5)
        Me.AutomaticUpdater.Name = "AutomaticUpdater"
        Me.AutomaticUpdater.Size = New System.Drawing.Size(16, 16)
        Me.AutomaticUpdater.TabIndex = 13
        Me.AutomaticUpdater.ToolStripItem = Me.CheckForUpdatesToolStripMenuItem
        Me.AutomaticUpdater.UpdateType = wyDay.Controls.UpdateType.CheckAndDownload
        Me.AutomaticUpdater.wyUpdateCommandline = "/quickcheck /justcheck /noerr"
        '
        'waittimer
        '
        '
        'webadbrowser
        '
        Me.webadbrowser.Location = New System.Drawing.Point(12, 209)
        Me.webadbrowser.MinimumSize = New System.Drawing.Size(20, 20)
        Me.webadbrowser.Name = "webadbrowser"
        Me.webadbrowser.ScriptErrorsSuppressed = True
        Me.webadbrowser.ScrollBarsEnabled = False
        Me.webadbrowser.Size = New System.Drawing.Size(820, 138)
        Me.webadbrowser.TabIndex = 14
        '
        'SEOindexbooster
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(844, 352)
        Me.Controls.Add(Me.urlbox)
        Me.Controls.Add(Me.weburlbrowser)
        Me.Controls.Add(Me.webadbrowser)
        Me.Controls.Add(Me.AutomaticUpdater)
        Me.Controls.Add(Me.lblclose)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "SEOindexbooster"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SEOindexbooster - www.rankhelper.example"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.AutomaticUpdater, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents domainbox As System.Windows.Forms.TextBox
    Friend WithEvents gobutton As System.Windows.Forms.Button
    Friend WithEvents lblstatus As System.Windows.Forms.Label
    Friend WithEvents ProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ProgramToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DatabaseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UpdateDatabaseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LicenseAgreementToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ContactToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WwwseoindexboostercomToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblclose As System.Windows.Forms.Label
    Friend WithEvents CheckForUpdatesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AutomaticUpdater As wyDay.Controls.AutomaticUpdater
    Friend WithEvents waittimer As System.Windows.Forms.Timer
    Friend WithEvents weburlbrowser As System.Windows.Forms.WebBrowser
    Friend WithEvents webadbrowser As System.Windows.Forms.WebBrowser
    Friend WithEvents urlbox As System.Windows.Forms.TextBox
    Friend WithEvents rbextensive As System.Windows.Forms.RadioButton
    Friend WithEvents rbnormal As System.Windows.Forms.RadioButton

End Class
