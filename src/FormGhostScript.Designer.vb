<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormGhostScript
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormGhostScript))
        Me.LabelTitle = New System.Windows.Forms.Label()
        Me.ButtonOK = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.LinkLabelContact = New System.Windows.Forms.LinkLabel()
        Me.LabelSupportMessage = New System.Windows.Forms.Label()
        Me.LinkLabelGhostscriptDownload = New System.Windows.Forms.LinkLabel()
        Me.LabelNote = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LabelTitle
        '
        Me.LabelTitle.AutoSize = True
        Me.LabelTitle.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTitle.Location = New System.Drawing.Point(30, 21)
        Me.LabelTitle.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelTitle.Name = "LabelTitle"
        Me.LabelTitle.Size = New System.Drawing.Size(215, 18)
        Me.LabelTitle.TabIndex = 0
        Me.LabelTitle.Text = "Ghostscript® Not Found !"
        '
        'ButtonOK
        '
        Me.ButtonOK.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonOK.Location = New System.Drawing.Point(312, 295)
        Me.ButtonOK.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(100, 30)
        Me.ButtonOK.TabIndex = 0
        Me.ButtonOK.Text = "&OK"
        Me.ButtonOK.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.LinkLabelContact)
        Me.GroupBox1.Controls.Add(Me.LabelSupportMessage)
        Me.GroupBox1.Controls.Add(Me.LinkLabelGhostscriptDownload)
        Me.GroupBox1.Controls.Add(Me.LabelNote)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 43)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(396, 244)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'LinkLabelContact
        '
        Me.LinkLabelContact.AutoSize = True
        Me.LinkLabelContact.Location = New System.Drawing.Point(15, 204)
        Me.LinkLabelContact.Name = "LinkLabelContact"
        Me.LinkLabelContact.Size = New System.Drawing.Size(369, 16)
        Me.LinkLabelContact.TabIndex = 15
        Me.LinkLabelContact.TabStop = True
        Me.LinkLabelContact.Text = "https://www.vendor.example/Contact.html"
        '
        'LabelSupportMessage
        '
        Me.LabelSupportMessage.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSupportMessage.Location = New System.Drawing.Point(14, 167)
        Me.LabelSupportMessage.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelSupportMessage.Name = "LabelSupportMessage"
        Me.LabelSupportMessage.Size = New System.Drawing.Size(360, 37)
        Me.LabelSupportMessage.TabIndex = 3
        Me.LabelSupportMessage.Text = "Please feel free to contact us, if you need any further information"
        '
        'LinkLabelGhostscriptDownload
        '
        Me.LinkLabelGhostscriptDownload.AccessibleName = ""
        Me.LinkLabelGhostscriptDownload.AutoEllipsis = True
        Me.LinkLabelGhostscriptDownload.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabelGhostscriptDownload.Location = New System.Drawing.Point(14, 115)
        Me.LinkLabelGhostscriptDownload.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabelGhostscriptDownload.Name = "LinkLabelGhostscriptDownload"
        Me.LinkLabelGhostscriptDownload.Size = New System.Drawing.Size(360, 42)
        Me.LinkLabelGhostscriptDownload.TabIndex = 0
        Me.LinkLabelGhostscriptDownload.TabStop = True
        Me.LinkLabelGhostscriptDownload.Text = "https://vendor.example/Downloads/ImageMagick-7.0.7-2-Q16-x86-static.exe"
        '
        'LabelNote
        '
        Me.LabelNote.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNote.Location = New System.Drawing.Point(14, 20)
        Me.LabelNote.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelNote.Name = "LabelNote"
        Me.LabelNote.Size = New System.Drawing.Size(360, 86)
        Me.LabelNote.TabIndex = 1
        Me.LabelNote.Text = resources.GetString("LabelNote.Text")
        '
        'FormGhostScript
        '
        Me.AcceptButton = Me.ButtonOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonOK
        Me.ClientSize = New System.Drawing.Size(428, 339)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.LabelTitle)
        Me.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormGhostScript"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Download"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LabelTitle As Label
    Friend WithEvents ButtonOK As Button
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents LabelSupportMessage As Label
    Friend WithEvents LinkLabelGhostscriptDownload As LinkLabel
    Friend WithEvents LabelNote As Label
    Friend WithEvents LinkLabelContact As LinkLabel
End Class
