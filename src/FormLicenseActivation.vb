''' <summary>
''' Shows product details and trial status, and lets the user enter a license key, continue the
''' trial, or open the purchase, website and contact links. Load fills the labels once from shared
''' product values, while Activated refreshes the trial label and Continue button each time the form
''' gains focus. The public flag __IsExitAll starts True and stays True when the user closes the
''' window; only a successful activation or Continue leaves it False. Every handler swallows
''' exceptions in an empty Catch.
''' </summary>
Friend Class FormLicenseActivation
    Public __IsExitAll As Boolean = True

#Region "FormLicenseActivation Events"
    Private Sub FormLicenseActivation_Activated(sender As Object, e As EventArgs) Handles Me.Activated

        Try
            TextBoxLicenseKey.Focus()

            ' Zero disables Continue, so activation is then the only way to leave with __IsExitAll
            ' False; for example 1 shows "(1 day left)" and 5 shows "(5 days left)".
            If DL = 0 Then
                LabelTrialCount.Text = "(Trial Expired)"
                ButtonContinue.Enabled = False
            Else
                If DL = 1 Then
                    LabelTrialCount.Text = "(" & DL & " day left)"
                Else
                    LabelTrialCount.Text = "(" & DL & " days left)"
                End If
                ButtonContinue.Enabled = True
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub FormLicenseActivation_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            'Set Product Data
            SetProductData()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Sets the flag back to True on a user close, so dismissing the window counts as exiting.
    ''' </summary>
    Private Sub FormLicenseActivation_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        Try
            'Closing Event Occurred
            If e.CloseReason = CloseReason.UserClosing Then
                __IsExitAll = True
            End If

        Catch ex As Exception

        End Try

    End Sub
#End Region

#Region "FormLicenseActivation Click Events"
    Private Sub ButtonActivateLicense_Click(sender As Object, e As EventArgs) Handles ButtonActivateLicense.Click

        Try
            ' Trim makes whitespace-only input count as empty, but ValidateKey still receives the
            ' untrimmed text.
            If Trim(TextBoxLicenseKey.Text) = String.Empty Then
                MsgBox("Please, enter your License Key.", MsgBoxStyle.Information, "License Activation")
                Exit Sub
            End If

            'Validate Key
            If ValidateKey(TextBoxLicenseKey.Text) Then

                'Register Trial Edition
                RegTrial("FWT")

                'Set Trial False
                IsTrial = False

                MsgBox("License Activated Successfully.", MsgBoxStyle.Information, "License Activation")

                ' Close raises FormClosing first, so the flag is cleared afterwards to make False
                ' the final value whatever the closing handler set.
                Me.Close()
                __IsExitAll = False
            Else
                MsgBox("Invalid License Key.", MsgBoxStyle.Critical, "License Activation")
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub ButtonContinue_Click(sender As Object, e As EventArgs) Handles ButtonContinue.Click

        Try
            ' Same order as in activation: clearing after Close keeps the FormClosing handler from
            ' leaving the flag True.
            Me.Close()
            __IsExitAll = False

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The purchase string is started through the shell; if it fails, nothing is shown.
    ''' </summary>
    Private Sub ButtonBuyLicense_Click(sender As Object, e As EventArgs) Handles ButtonBuyLicense.Click

        Try
            'Open Website Link For Buy License
            Process.Start(__Purchase)

        Catch ex As Exception

        End Try

    End Sub

    Private Sub LinkLabelWebsite_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabelWebsite.LinkClicked

        Try
            'Open Website Link
            Process.Start(__ProductWebsite)

        Catch ex As Exception

        End Try

    End Sub

    Private Sub LinkLabelContact_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabelContact.LinkClicked

        Try
            'Open Contact Link
            Process.Start(__Contact)

        Catch ex As Exception

        End Try

    End Sub
#End Region

#Region "FormLicenseActivation Functions"
    ''' <summary>
    ''' Called only from Load, so these labels are not refreshed later.
    ''' </summary>
    Private Sub SetProductData()

        Try
            Me.Text = __ProductName
            LabelProductName.Text = __ProductName
            LabelVersion.Text = "Version " & __Version
            LabelCopyright.Text = __Copyright
            LinkLabelWebsite.Text = __ProductWebsite
            LinkLabelContact.Text = __Contact

        Catch ex As Exception

        End Try

    End Sub
#End Region

End Class
