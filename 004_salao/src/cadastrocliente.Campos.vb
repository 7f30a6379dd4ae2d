' Handles field events on the form: it proper-cases the name, reloads the city list when the state
' changes, and autocompletes the city combo box as the user types. City autocompletion relies on
' the KeyDown handler setting apagando before TextChanged runs, so that deleting keys skip
' completion.
Partial Public Class cadastrocliente
    Inherits System.Windows.Forms.Form

    Private Sub txtnome_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtnome.Leave
        txtnome.Text = StrConv(txtnome.Text, VbStrConv.ProperCase)

    End Sub


    Private Sub txtnomefidelis_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtnomefidelis.TextChanged
        ' Only while the tab at index 5 is selected does each text change rerun that tab's click
        ' handler.
        If TabControl1.SelectedIndex = 5 Then TabControl1_Click(sender, e)

    End Sub

    Private Sub TabPage4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage4.Click

    End Sub

    Private Sub txtestado_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtestado.SelectedIndexChanged
        Dim Val() As System.Data.DataRow
        ' Single quotes are doubled so the state text cannot break the DataTable filter
        ' expression.
        Val = Form1.cidades.Select("uf='" & Replace(txtestado.Text, "'", "''") & "'")
        Dim a As String
        txtcidade.Items.Clear()
        If Val.Length <> 0 Then
            For x As Integer = 0 To Val.Length - 1
                ' Column index 3 of each matching row supplies the list entry.
                a = Val(x).Item(3)
                txtcidade.Items.Add(a)
            Next
            txtcidade.Enabled = True
            txtcidade.Text = txtcidade.Items(0).ToString
        Else
            ' With no matching rows, a placeholder entry is added and the enabled state is left as
            ' it was.
            txtcidade.Items.Add("Nenhum Estado Encontrado")
        End If
    End Sub

    Private apagando As Boolean

    Private Sub txtcidade_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtcidade.KeyDown
        ' KeyDown fires before TextChanged, so this flag stops Backspace or Delete edits from
        ' being autocompleted.
        apagando = (e.KeyCode = System.Windows.Forms.Keys.Back Or e.KeyCode = System.Windows.Forms.Keys.Delete)
    End Sub

    Private Sub txtcidade_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtcidade.TextChanged
        Dim cmb As System.Windows.Forms.ComboBox
        cmb = sender
        Dim msg As String
        Dim index As Integer
        Dim i As Integer
        Dim lng As Integer
        Dim found As Boolean
        msg = cmb.Text
        index = cmb.SelectionStart
        lng = index
        If lng <> 0 And Not apagando Then
            found = False

            For i = 0 To cmb.Items.Count - 1
                ' Compares the first index characters without regard to case, and the first item
                ' that matches in list order wins.
                If UCase((Mid(cmb.Items(i), 1, index))) = UCase((Mid(msg, 1, index))) Then
                    cmb.Text = cmb.Items(i)
                    cmb.SelectionStart = index
                    found = True
                    Exit For
                End If
            Next
            If found = False Then
                ' On no match, the character just before the caret is removed: "Sx" with the caret
                ' at 2 becomes "S" with the caret at 1.
                cmb.Text = Mid(msg, 1, lng - 1) & Mid(msg, lng + 1)
                cmb.SelectionStart = lng - 1
            End If
        End If
    End Sub
End Class
