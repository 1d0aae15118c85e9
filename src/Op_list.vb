''' <summary>
''' Lets the user edit menual.Operator_list in a text box: loading copies the stored value into the
''' box, and each text change writes it straight back.
''' </summary>
Public Class Op_list


    Private Sub OP_LIST_TXT_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OP_LIST_TXT.TextChanged
        menual.Operator_list = OP_LIST_TXT.Text
    End Sub

    Private Sub Op_list_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        OP_LIST_TXT.Text = menual.Operator_list
    End Sub

End Class
