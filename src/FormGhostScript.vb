''' <summary>
''' Shows a notice that the product needs the Ghostscript library, with a download link and a
''' contact link. On load, SetProductData fills the note and picks the 32-bit or 64-bit installer
''' URL from Is64BitProcess. The download link's click handler later opens whatever that label
''' shows, so the label text is the state shared between load and click.
''' </summary>
Friend Class FormGhostScript
    ''' <summary>
    ''' Both URLs are built once, when the form is created, from the same installer name and differ
    ''' only in the w32 or w64 suffix.
    ''' </summary>
    Private _GhostscriptDownload32 as String = "https://product.example/downloads/" & DataActions.__GhostscriptInstaller & "w32.exe"
    Private _GhostscriptDownload64 as String = "https://product.example/downloads/" & DataActions.__GhostscriptInstaller & "w64.exe"

    Private Sub ButtonOK_Click(sender As Object, e As EventArgs) Handles ButtonOK.Click
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SetProductData()
        Try
            LabelNote.Text = "Please note, " & DataActions.__ProductName & " v" & DataActions.__Version & " requires free and open-source GPL Ghostscript " & DataActions.__GhostscriptVersion & " library to be installed on your computer to process files. Refer to the link below to download and install it on your computer."
            ' The 64-bit installer link is used only when Is64BitProcess() returns True; otherwise
            ' the 32-bit one is shown.
            If DataActions.Is64BitProcess() Then
                LinkLabelGhostscriptDownload.Text = _GhostscriptDownload64
            Else
                LinkLabelGhostscriptDownload.Text = _GhostscriptDownload32
            End If
            LinkLabelContact.Text = DataActions.__Contact
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FormGhostScript_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Filling the labels in Load means they hold their values before the form first
            ' appears.
            SetProductData()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub LinkLabelGhostscriptDownload_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabelGhostscriptDownload.LinkClicked
        Try
            ' Opening the label's own text ties the click to the URL chosen in SetProductData.
            System.Diagnostics.Process.Start(LinkLabelGhostscriptDownload.Text)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub LinkLabelContact_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabelContact.LinkClicked
        Try
            ' Uses the shared contact value directly, the same value SetProductData put in the
            ' contact label.
            System.Diagnostics.Process.Start(DataActions.__Contact)
        Catch ex As Exception

        End Try
    End Sub
End Class
