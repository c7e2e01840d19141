<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormLicenseActivation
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormLicenseActivation))
        Me.LabelVisitProductWebsite = New System.Windows.Forms.Label()
        Me.LabelContactUs = New System.Windows.Forms.Label()
        Me.LinkLabelWebsite = New System.Windows.Forms.LinkLabel()
        Me.LabelVersion = New System.Windows.Forms.Label()
        Me.LabelProductName = New System.Windows.Forms.Label()
        Me.ButtonContinue = New System.Windows.Forms.Button()
        Me.ButtonBuyLicense = New System.Windows.Forms.Button()
        Me.ButtonActivateLicense = New System.Windows.Forms.Button()
        Me.GroupBoxLicenseActivation = New System.Windows.Forms.GroupBox()
        Me.TextBoxLicenseKey = New System.Windows.Forms.TextBox()
        Me.LabelLicenseKey = New System.Windows.Forms.Label()
        Me.LabelFreeForPersonalUse = New System.Windows.Forms.Label()
        Me.LinkLabelContact = New System.Windows.Forms.LinkLabel()
        Me.LabelCopyright = New System.Windows.Forms.Label()
        Me.LabelTrialCount = New System.Windows.Forms.Label()
        Me.GroupBoxLicenseActivation.SuspendLayout()
        Me.SuspendLayout()
        '
        'LabelVisitProductWebsite
        '
        Me.LabelVisitProductWebsite.AutoSize = True
        Me.LabelVisitProductWebsite.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVisitProductWebsite.Location = New System.Drawing.Point(12, 71)
        Me.LabelVisitProductWebsite.Name = "LabelVisitProductWebsite"
        Me.LabelVisitProductWebsite.Size = New System.Drawing.Size(99, 16)
        Me.LabelVisitProductWebsite.TabIndex = 2
        Me.LabelVisitProductWebsite.Text = "Visit Website:"
        '
        'LabelContactUs
        '
        Me.LabelContactUs.AutoSize = True
        Me.LabelContactUs.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelContactUs.Location = New System.Drawing.Point(12, 118)
        Me.LabelContactUs.Name = "LabelContactUs"
        Me.LabelContactUs.Size = New System.Drawing.Size(124, 16)
        Me.LabelContactUs.TabIndex = 4
        Me.LabelContactUs.Text = "Contact Support:"
        '
        'LinkLabelWebsite
        '
        Me.LinkLabelWebsite.AutoSize = True
        Me.LinkLabelWebsite.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabelWebsite.Location = New System.Drawing.Point(12, 87)
        Me.LinkLabelWebsite.Name = "LinkLabelWebsite"
        Me.LinkLabelWebsite.Size = New System.Drawing.Size(277, 16)
        Me.LinkLabelWebsite.TabIndex = 3
        Me.LinkLabelWebsite.TabStop = True
        Me.LinkLabelWebsite.Text = "https://www.product.example"
        '
        'LabelVersion
        '
        Me.LabelVersion.AutoSize = True
        Me.LabelVersion.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVersion.Location = New System.Drawing.Point(12, 27)
        Me.LabelVersion.Name = "LabelVersion"
        Me.LabelVersion.Size = New System.Drawing.Size(81, 16)
        Me.LabelVersion.TabIndex = 1
        Me.LabelVersion.Text = "Version 1.0"
        '
        'LabelProductName
        '
        Me.LabelProductName.AutoSize = True
        Me.LabelProductName.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelProductName.Location = New System.Drawing.Point(12, 9)
        Me.LabelProductName.Name = "LabelProductName"
        Me.LabelProductName.Size = New System.Drawing.Size(186, 18)
        Me.LabelProductName.TabIndex = 0
        Me.LabelProductName.Text = "JPG to PDF Converter"
        '
        'ButtonContinue
        '
        Me.ButtonContinue.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonContinue.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonContinue.Location = New System.Drawing.Point(384, 287)
        Me.ButtonContinue.Name = "ButtonContinue"
        Me.ButtonContinue.Size = New System.Drawing.Size(130, 33)
        Me.ButtonContinue.TabIndex = 8
        Me.ButtonContinue.Text = "&Try Now"
        Me.ButtonContinue.UseVisualStyleBackColor = True
        '
        'ButtonBuyLicense
        '
        Me.ButtonBuyLicense.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonBuyLicense.Location = New System.Drawing.Point(248, 287)
        Me.ButtonBuyLicense.Name = "ButtonBuyLicense"
        Me.ButtonBuyLicense.Size = New System.Drawing.Size(130, 33)
        Me.ButtonBuyLicense.TabIndex = 7
        Me.ButtonBuyLicense.Text = "&Buy License"
        Me.ButtonBuyLicense.UseVisualStyleBackColor = True
        '
        'ButtonActivateLicense
        '
        Me.ButtonActivateLicense.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonActivateLicense.Location = New System.Drawing.Point(347, 29)
        Me.ButtonActivateLicense.Name = "ButtonActivateLicense"
        Me.ButtonActivateLicense.Size = New System.Drawing.Size(130, 33)
        Me.ButtonActivateLicense.TabIndex = 3
        Me.ButtonActivateLicense.Text = "&Activate License"
        Me.ButtonActivateLicense.UseVisualStyleBackColor = True
        '
        'GroupBoxLicenseActivation
        '
        Me.GroupBoxLicenseActivation.Controls.Add(Me.TextBoxLicenseKey)
        Me.GroupBoxLicenseActivation.Controls.Add(Me.ButtonActivateLicense)
        Me.GroupBoxLicenseActivation.Controls.Add(Me.LabelLicenseKey)
        Me.GroupBoxLicenseActivation.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxLicenseActivation.Location = New System.Drawing.Point(12, 186)
        Me.GroupBoxLicenseActivation.Name = "GroupBoxLicenseActivation"
        Me.GroupBoxLicenseActivation.Size = New System.Drawing.Size(502, 86)
        Me.GroupBoxLicenseActivation.TabIndex = 6
        Me.GroupBoxLicenseActivation.TabStop = False
        '
        'TextBoxLicenseKey
        '
        Me.TextBoxLicenseKey.Location = New System.Drawing.Point(16, 39)
        Me.TextBoxLicenseKey.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxLicenseKey.Name = "TextBoxLicenseKey"
        Me.TextBoxLicenseKey.Size = New System.Drawing.Size(321, 23)
        Me.TextBoxLicenseKey.TabIndex = 2
        '
        'LabelLicenseKey
        '
        Me.LabelLicenseKey.AutoSize = True
        Me.LabelLicenseKey.Location = New System.Drawing.Point(16, 19)
        Me.LabelLicenseKey.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelLicenseKey.Name = "LabelLicenseKey"
        Me.LabelLicenseKey.Size = New System.Drawing.Size(92, 16)
        Me.LabelLicenseKey.TabIndex = 1
        Me.LabelLicenseKey.Text = "License Key:"
        '
        'LabelFreeForPersonalUse
        '
        Me.LabelFreeForPersonalUse.AutoSize = True
        Me.LabelFreeForPersonalUse.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFreeForPersonalUse.Location = New System.Drawing.Point(12, 167)
        Me.LabelFreeForPersonalUse.Name = "LabelFreeForPersonalUse"
        Me.LabelFreeForPersonalUse.Size = New System.Drawing.Size(197, 16)
        Me.LabelFreeForPersonalUse.TabIndex = 0
        Me.LabelFreeForPersonalUse.Text = "Fully-Functional Trial Version"
        '
        'LinkLabelContact
        '
        Me.LinkLabelContact.AutoSize = True
        Me.LinkLabelContact.Location = New System.Drawing.Point(12, 134)
        Me.LinkLabelContact.Name = "LinkLabelContact"
        Me.LinkLabelContact.Size = New System.Drawing.Size(341, 14)
        Me.LinkLabelContact.TabIndex = 5
        Me.LinkLabelContact.TabStop = True
        Me.LinkLabelContact.Text = "https://www.product.example/Contact.html"
        '
        'LabelCopyright
        '
        Me.LabelCopyright.AutoSize = True
        Me.LabelCopyright.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCopyright.Location = New System.Drawing.Point(12, 43)
        Me.LabelCopyright.Name = "LabelCopyright"
        Me.LabelCopyright.Size = New System.Drawing.Size(406, 16)
        Me.LabelCopyright.TabIndex = 9
        Me.LabelCopyright.Text = "Copyright © Sample Studio. All rights reserved."
        '
        'LabelTrialCount
        '
        Me.LabelTrialCount.AutoSize = True
        Me.LabelTrialCount.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTrialCount.Location = New System.Drawing.Point(215, 169)
        Me.LabelTrialCount.Name = "LabelTrialCount"
        Me.LabelTrialCount.Size = New System.Drawing.Size(106, 14)
        Me.LabelTrialCount.TabIndex = 10
        Me.LabelTrialCount.Text = "(15 Days Left)"
        '
        'FormLicenseActivation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonContinue
        Me.ClientSize = New System.Drawing.Size(531, 335)
        Me.Controls.Add(Me.LabelTrialCount)
        Me.Controls.Add(Me.LabelCopyright)
        Me.Controls.Add(Me.LinkLabelContact)
        Me.Controls.Add(Me.ButtonContinue)
        Me.Controls.Add(Me.LabelFreeForPersonalUse)
        Me.Controls.Add(Me.ButtonBuyLicense)
        Me.Controls.Add(Me.GroupBoxLicenseActivation)
        Me.Controls.Add(Me.LabelVisitProductWebsite)
        Me.Controls.Add(Me.LabelContactUs)
        Me.Controls.Add(Me.LinkLabelWebsite)
        Me.Controls.Add(Me.LabelVersion)
        Me.Controls.Add(Me.LabelProductName)
        Me.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormLicenseActivation"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "JPG to PDF Converter"
        Me.GroupBoxLicenseActivation.ResumeLayout(False)
        Me.GroupBoxLicenseActivation.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelVisitProductWebsite As System.Windows.Forms.Label
    Friend WithEvents LabelContactUs As System.Windows.Forms.Label
    Friend WithEvents LinkLabelWebsite As System.Windows.Forms.LinkLabel
    Friend WithEvents LabelVersion As System.Windows.Forms.Label
    Friend WithEvents LabelProductName As System.Windows.Forms.Label
    Friend WithEvents ButtonContinue As System.Windows.Forms.Button
    Friend WithEvents ButtonBuyLicense As System.Windows.Forms.Button
    Friend WithEvents GroupBoxLicenseActivation As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonActivateLicense As System.Windows.Forms.Button
    Friend WithEvents LabelFreeForPersonalUse As System.Windows.Forms.Label
    Friend WithEvents TextBoxLicenseKey As System.Windows.Forms.TextBox
    Friend WithEvents LabelLicenseKey As System.Windows.Forms.Label
    Friend WithEvents LinkLabelContact As System.Windows.Forms.LinkLabel
    Friend WithEvents LabelCopyright As System.Windows.Forms.Label
    Friend WithEvents LabelTrialCount As Label
End Class
