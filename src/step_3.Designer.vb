<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class step_3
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(step_3))
        Me.box_from = New System.Windows.Forms.TextBox()
        Me.box_subject = New System.Windows.Forms.TextBox()
        Me.box_body = New System.Windows.Forms.TextBox()
        Me.btn_send = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GoToToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NextToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OnlineSupportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NoisyEmailerHomepageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.btn_back = New System.Windows.Forms.Button()
        Me.btn_exit = New System.Windows.Forms.Button()
        Me.openFD = New System.Windows.Forms.OpenFileDialog()
        Me.btn_browse = New System.Windows.Forms.Button()
        Me.box_attachment = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.box_cc = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.CheckBox = New System.Windows.Forms.CheckBox()
        Me.box_to = New System.Windows.Forms.TextBox()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'box_from
        '
        Me.box_from.Location = New System.Drawing.Point(147, 89)
        Me.box_from.Name = "box_from"
        Me.box_from.Size = New System.Drawing.Size(260, 20)
        Me.box_from.TabIndex = 0
        '
        'box_subject
        '
        Me.box_subject.Location = New System.Drawing.Point(147, 255)
        Me.box_subject.Name = "box_subject"
        Me.box_subject.Size = New System.Drawing.Size(260, 20)
        Me.box_subject.TabIndex = 6
        '
        'box_body
        '
        Me.box_body.Location = New System.Drawing.Point(147, 299)
        Me.box_body.Multiline = True
        Me.box_body.Name = "box_body"
        Me.box_body.Size = New System.Drawing.Size(260, 74)
        Me.box_body.TabIndex = 7
        '
        'btn_send
        '
        Me.btn_send.Location = New System.Drawing.Point(368, 462)
        Me.btn_send.Name = "btn_send"
        Me.btn_send.Size = New System.Drawing.Size(75, 23)
        Me.btn_send.TabIndex = 112
        Me.btn_send.Text = "Send!"
        Me.btn_send.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(41, 89)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 13)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Your Email address:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 152)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(130, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Recipient's Email address:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(96, 258)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(46, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Subject:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(65, 302)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(76, 13)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Additional text:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(109, 28)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(233, 39)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Noisy Emailer"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.GoToToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(455, 24)
        Me.MenuStrip1.TabIndex = 11
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(103, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'GoToToolStripMenuItem
        '
        Me.GoToToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NextToolStripMenuItem, Me.BackToolStripMenuItem})
        Me.GoToToolStripMenuItem.Name = "GoToToolStripMenuItem"
        Me.GoToToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.GoToToolStripMenuItem.Text = "GoTo"
        '
        'NextToolStripMenuItem
        '
        Me.NextToolStripMenuItem.Name = "NextToolStripMenuItem"
        Me.NextToolStripMenuItem.Size = New System.Drawing.Size(108, 22)
        Me.NextToolStripMenuItem.Text = "Next"
        '
        'BackToolStripMenuItem
        '
        Me.BackToolStripMenuItem.Name = "BackToolStripMenuItem"
        Me.BackToolStripMenuItem.Size = New System.Drawing.Size(108, 22)
        Me.BackToolStripMenuItem.Text = "Back"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem, Me.OnlineSupportToolStripMenuItem, Me.NoisyEmailerHomepageToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(40, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'OnlineSupportToolStripMenuItem
        '
        Me.OnlineSupportToolStripMenuItem.Name = "OnlineSupportToolStripMenuItem"
        Me.OnlineSupportToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.OnlineSupportToolStripMenuItem.Text = "Online Support"
        '
        'NoisyEmailerHomepageToolStripMenuItem
        '
        Me.NoisyEmailerHomepageToolStripMenuItem.Name = "NoisyEmailerHomepageToolStripMenuItem"
        Me.NoisyEmailerHomepageToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.NoisyEmailerHomepageToolStripMenuItem.Text = "Noisy Emailer homepage"
        '
        'btn_back
        '
        Me.btn_back.Location = New System.Drawing.Point(287, 462)
        Me.btn_back.Name = "btn_back"
        Me.btn_back.Size = New System.Drawing.Size(75, 23)
        Me.btn_back.TabIndex = 11
        Me.btn_back.Text = "Back"
        Me.btn_back.UseVisualStyleBackColor = True
        '
        'btn_exit
        '
        Me.btn_exit.Location = New System.Drawing.Point(12, 462)
        Me.btn_exit.Name = "btn_exit"
        Me.btn_exit.Size = New System.Drawing.Size(75, 23)
        Me.btn_exit.TabIndex = 10
        Me.btn_exit.Text = "Exit"
        Me.btn_exit.UseVisualStyleBackColor = True
        '
        'openFD
        '
        Me.openFD.FileName = "OpenFileDialog1"
        '
        'btn_browse
        '
        Me.btn_browse.Location = New System.Drawing.Point(332, 399)
        Me.btn_browse.Name = "btn_browse"
        Me.btn_browse.Size = New System.Drawing.Size(75, 23)
        Me.btn_browse.TabIndex = 9
        Me.btn_browse.Text = "Browse"
        Me.btn_browse.UseVisualStyleBackColor = True
        '
        'box_attachment
        '
        Me.box_attachment.Location = New System.Drawing.Point(148, 401)
        Me.box_attachment.Name = "box_attachment"
        Me.box_attachment.Size = New System.Drawing.Size(179, 20)
        Me.box_attachment.TabIndex = 8
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(30, 404)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(112, 13)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "Additional attachment:"
        '
        'box_cc
        '
        Me.box_cc.Location = New System.Drawing.Point(147, 204)
        Me.box_cc.Name = "box_cc"
        Me.box_cc.Size = New System.Drawing.Size(260, 20)
        Me.box_cc.TabIndex = 5
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(117, 207)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(24, 13)
        Me.Label7.TabIndex = 18
        Me.Label7.Text = "CC:"
        '
        'CheckBox
        '
        Me.CheckBox.AutoSize = True
        Me.CheckBox.Location = New System.Drawing.Point(147, 115)
        Me.CheckBox.Name = "CheckBox"
        Me.CheckBox.Size = New System.Drawing.Size(208, 17)
        Me.CheckBox.TabIndex = 2
        Me.CheckBox.Text = "Send a copy of this email to me as well"
        Me.CheckBox.UseVisualStyleBackColor = True
        '
        'box_to
        '
        Me.box_to.Location = New System.Drawing.Point(148, 152)
        Me.box_to.Name = "box_to"
        Me.box_to.Size = New System.Drawing.Size(259, 20)
        Me.box_to.TabIndex = 3
        '
        'step_3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(455, 497)
        Me.Controls.Add(Me.box_to)
        Me.Controls.Add(Me.CheckBox)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.box_cc)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.box_attachment)
        Me.Controls.Add(Me.btn_browse)
        Me.Controls.Add(Me.btn_exit)
        Me.Controls.Add(Me.btn_back)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btn_send)
        Me.Controls.Add(Me.box_body)
        Me.Controls.Add(Me.box_subject)
        Me.Controls.Add(Me.box_from)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "step_3"
        Me.Text = "Noisy Emailer - STEP 4"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents box_from As System.Windows.Forms.TextBox
    Friend WithEvents box_subject As System.Windows.Forms.TextBox
    Friend WithEvents box_body As System.Windows.Forms.TextBox
    Friend WithEvents btn_send As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GoToToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NextToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OnlineSupportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NoisyEmailerHomepageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btn_back As System.Windows.Forms.Button
    Friend WithEvents btn_exit As System.Windows.Forms.Button
    Friend WithEvents openFD As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btn_browse As System.Windows.Forms.Button
    Friend WithEvents box_attachment As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents box_cc As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents box_to As System.Windows.Forms.TextBox
End Class
