''' <summary>
''' Fills an about dialog from values held by DataActions when the form loads, opens the website and
''' contact targets through Process.Start when their link labels are clicked, and closes when the OK
''' button is clicked. Every handler wraps its work in an empty Catch, so failures are silently
''' ignored.
''' </summary>
Friend Class FormAbout

    Private Sub ButtonOk_Click(sender As Object, e As EventArgs) Handles ButtonOk.Click
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FormAbout_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' If a step throws partway, labels set earlier keep their new text and the rest keep
            ' their designer text.
            SetProductData()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub LinkLabelWebsite_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabelWebsite.LinkClicked
        Try
            System.Diagnostics.Process.Start(DataActions.__ProductWebsite)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub LinkLabelContact_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabelContact.LinkClicked
        Try
            System.Diagnostics.Process.Start(DataActions.__Contact)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SetProductData()
        Try

            Me.Text = "About"
            LabelProductName.Text = DataActions.__ProductName
            ' A __Version of 2.1 shows as "Version 2.1".
            LabelVersion.Text = String.Format("Version {0}", DataActions.__Version)
            LabelCopyright.Text = DataActions.__Copyright
            ' The shown text is the same value the click handler passes to Process.Start.
            LinkLabelWebsite.Text = DataActions.__ProductWebsite
            LinkLabelContact.Text = DataActions.__Contact


            ' Only a true IsTrial shows "Trial"; any other value shows "Activated".
            If (DataActions.IsTrial = True) Then
                LabelLicenseName1.Text = "Trial"

            Else
                LabelLicenseName1.Text = "Activated"

            End If


        Catch ex As Exception

        End Try
    End Sub


End Class
