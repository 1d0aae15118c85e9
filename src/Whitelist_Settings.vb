''' <summary>
''' Shows and edits the whitelist text kept in menual.Whitelist_list, and toggles the whitelist by
''' flipping the caption of the menual form's WhiteListButton, whose text serves as the on/off
''' state. Loading mirrors that state onto Button1 and fills the box. The list is written back only
''' when the form closes.
''' </summary>
Public Class Whitelist_Settings

    Private Sub Whitelist_Settings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Check_State()
        Whitelist_Text.Text = menual.Whitelist_list
    End Sub

    Private Sub Whitelist_Settings_Close(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.FormClosing
        menual.Whitelist_list = Whitelist_Text.Text
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Only the two exact captions are recognised, so any other caption leaves both buttons
        ' unchanged.
        If My.Forms.menual.WhiteListButton.Text = "Whitelist: Disabled" Then
            My.Forms.menual.WhiteListButton.Text = "Whitelist: Enabled"
        ElseIf My.Forms.menual.WhiteListButton.Text = "Whitelist: Enabled" Then
            My.Forms.menual.WhiteListButton.Text = "Whitelist: Disabled"
        End If
        Check_State()
    End Sub

    Function Check_State()
        If My.Forms.menual.WhiteListButton.Text = "Whitelist: Disabled" Then
            Button1.Text = "Disabled"
        ElseIf My.Forms.menual.WhiteListButton.Text = "Whitelist: Enabled" Then
            Button1.Text = "Enabled"
        End If
    End Function

    Private Sub Whitelist_Text_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Whitelist_Text.TextChanged

    End Sub
End Class
