''' <summary>
''' Shown with ShowDialog right after the caller sets gvalertType; shows that code's message.
''' </summary>
Public Class frmAlert

    Private Sub frmAlert_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The code is compared as a string, so the caller must set gvalertType to one of these
        ' exact texts, such as "20"; any other value matches no Case and leaves lblMessage as it
        ' was.
        Select Case gvalertType
            Case "1"
                lblMessage.Text = "Select a Site Type from the list"
            Case "2"
                lblMessage.Text = "Enter the Site Name"
            Case "3"
                lblMessage.Text = "Enter the Site URL"
            Case "4"
                lblMessage.Text = "Click on a Site Name or Site URL, not on the column header"
            Case "5"
                lblMessage.Text = "This row holds no link"
            Case "9"
                lblMessage.Text = "The URL is not a valid address"
            Case "15"
                lblMessage.Text = "The Site Type is not one in the list"
            Case "20"
                lblMessage.Text = "Type the new Link Type"
        End Select
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' Closing the dialog lets the caller's ShowDialog return, so code such as btnAdd_Click in
        ' frmLinkType goes on to its next step.
        Me.Close()
    End Sub

End Class
