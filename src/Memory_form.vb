''' <summary>
''' Estimates a recommended memory amount from a player count and a plugin count and passes it, with
''' the player count, to the menual form. The load handler and both TextChanged handlers repeat the
''' same formula, so the estimate stays current whenever either count changes. KeyPress filters keep
''' the two inputs numeric, and the result box accepts no typed input. The button copies the values
''' into menual's fields.
''' </summary>
Public Class Memory_form
    Private Sub Players_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Players.TextChanged
        ' The 200 is a fixed base added on top of the per-player and per-plugin amounts.
        Dim reserved As Integer = 200
        ' Val reads leading digits and gives 0 for empty text, so a cleared box counts as zero
        ' players.
        Dim Cplayers As Integer = Val(Players.Text)
        Dim Plugs As Integer = Val(Plugins.Text)
        ' For example, 10 players and 5 plugins give 10*50 + 5*26 + 200 = 830.
        Recom_mem.Text = Cplayers * 50 + Plugs * 26 + reserved
    End Sub

    Private Sub Players_Keypress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Players.KeyPress
        ' Digits pass, and control keys such as Backspace still work, so the box can be edited but
        ' not given letters.
        If Char.IsNumber(e.KeyChar) Or Char.IsControl(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub Plugins_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Plugins.TextChanged
        Dim reserved As Integer = 200
        Dim Cplayers As Integer = Val(Players.Text)
        Dim Plugs As Integer = Val(Plugins.Text)
        Recom_mem.Text = Cplayers * 50 + Plugs * 26 + reserved
    End Sub

    Private Sub Plugins_Keypress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Plugins.KeyPress
        If Char.IsNumber(e.KeyChar) Or Char.IsControl(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub Memory_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim reserved As Integer = 200
        Dim Cplayers As Integer = Val(Players.Text)
        Dim Plugs As Integer = Val(Plugins.Text)
        Recom_mem.Text = Cplayers * 50 + Plugs * 26 + reserved
    End Sub

    Private Sub Recom_mem_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Recom_mem.TextChanged

    End Sub

    Private Sub Recom_mem_Keypress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Recom_mem.KeyPress
        ' Marking every key handled makes the estimate box display-only, so it changes only
        ' through the formula.
        e.Handled = True
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        menual.Players_max.Text = Players.Text
        ' Checking memmen along with filling memamount selects the memory option on menual with
        ' this estimate.
        menual.memmen.Checked = True
        menual.memamount.Text = Recom_mem.Text
    End Sub
End Class
