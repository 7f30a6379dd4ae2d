''' <summary>
''' Edits the loyalty settings stored in the paramfidelis table: a point value plus six numbers that
''' mark the ends of consecutive ranges. On load, the first row fills the text boxes. valor22,
''' valor33 and valor44 each show the start of the next range, one more than the previous range's
''' end, and TextChanged handlers keep them, and valor6, in step while the user types. Every input
''' box's keystrokes go through sonumeros. Saving checks the ranges in order and stops at the first
''' bad one; otherwise it copies the values into the shared clsparamfidelis instance and either
''' inserts a row or updates the existing one.
''' </summary>
Public Class frmfidelis
    Dim clsban As New Clsbanco
    Dim var As New DataTable
    Dim sql As String
    Dim valorpontos As Integer
    Dim fidelis As New clsparamfidelis
    Private Sub frmfidelis_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only row 0 of the result is read, so the form edits a single settings row even if the
        ' table holds more.
        sql = "select * from paramfidelis"
        var = clsban.Consulta(sql)
        Try
            If var.Rows.Count > 0 Then
                With var.Rows(0)
                    idparametro.Text = .Item("idparametro")
                    txtpontos.Text = .Item("valorpontos")
                    valor1.Text = .Item("valor1")
                    valor2.Text = .Item("valor2")
                    ' The derived start boxes are filled after their source so they match the
                    ' stored ends. For example, valor2 = 100 shows 101 in valor22.
                    valor22.Text = CInt(valor2.Text) + 1
                    valor3.Text = .Item("valor3")
                    valor33.Text = CInt(valor3.Text) + 1
                    valor4.Text = .Item("valor4")
                    valor44.Text = CInt(valor4.Text) + 1
                    valor5.Text = .Item("valor5")
                    valor6.Text = .Item("valor6")

                End With
            End If
        Catch

        End Try
    End Sub


    Private Sub txtpontos_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtpontos.KeyPress
        ' Setting Handled to the result of sonumeros drops the key whenever that call returns
        ' True; the same rule applies to every KeyPress handler below.
        e.Handled = sonumeros(e.KeyChar)
    End Sub

    Private Sub valor1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles valor1.KeyPress
        e.Handled = sonumeros(e.KeyChar)
    End Sub

    Private Sub valor2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles valor2.KeyPress
        e.Handled = sonumeros(e.KeyChar)
    End Sub

    Private Sub valor2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valor2.TextChanged
        ' Clearing the box would make CInt fail on an empty string, so it is reset to 0 first.
        ' Assigning 0 raises this handler again with "0", which then shows 1 in valor22.
        If valor2.Text = "" Or valor2.Text = Nothing Then
            valor2.Text = 0
        End If
        valor22.Text = CInt(valor2.Text) + 1
    End Sub

    Private Sub valor3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles valor3.KeyPress
        e.Handled = sonumeros(e.KeyChar)
    End Sub


    Private Sub valor3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valor3.TextChanged
        If valor3.Text = "" Or valor3.Text = Nothing Then
            valor3.Text = 0
        End If
        valor33.Text = CInt(valor3.Text) + 1
    End Sub

    Private Sub valor4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles valor4.KeyPress
        e.Handled = sonumeros(e.KeyChar)
    End Sub

    Private Sub valor4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valor4.TextChanged
        If valor4.Text = "" Or valor4.Text = Nothing Then
            valor4.Text = 0
        End If
        valor44.Text = CInt(valor4.Text) + 1
    End Sub

    Private Sub valor5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles valor5.KeyPress
        e.Handled = sonumeros(e.KeyChar)
    End Sub

    Private Sub valor6_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles valor6.KeyPress
        e.Handled = sonumeros(e.KeyChar)
    End Sub

    ''' <summary>
    ''' Unlike the bands above, the fifth end feeds valor6 directly, overwriting whatever the user
    ''' typed there. For example, valor5 = 400 sets valor6 to 401.
    ''' </summary>
    Private Sub valor5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valor5.TextChanged
        If valor5.Text = "" Or valor5.Text = Nothing Then
            valor5.Text = 0
        End If
        valor6.Text = CDbl(valor5.Text) + 1
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' A point value is needed: the comanda divides by it. An empty band counts as 0, as its
        ' TextChanged handler makes a cleared one.
        If txtpontos.Text = "" Then
            MessageBox.Show("Você deve informar o valor dos pontos")
            txtpontos.Focus()
            Exit Sub
        End If
        ' Empty bands become 0 here so that the CInt comparisons below cannot fail on blank text.
        For Each campo As TextBox In {valor1, valor2, valor3, valor4, valor5, valor6}
            If campo.Text = "" Then
                campo.Text = 0
            End If
        Next
        ' The first band only needs its end above its start. For example, valor1 = 0 and valor2 =
        ' 100 passes.
        If CInt(valor2.Text) <= CInt(valor1.Text) Then
            MessageBox.Show("O valor final não pode ser menor ou igual que o inicial")
            valor2.Text = 0
            valor2.Focus()
        ElseIf CInt(valor3.Text) <= CInt(valor22.Text) Then
            MessageBox.Show("O valor final não pode ser menor ou igual que o inicial")
            valor3.Text = 0
            valor3.Focus()
        ElseIf CInt(valor4.Text) <= CInt(valor33.Text) Then
            MessageBox.Show("O valor final não pode ser menor ou igual que o inicial")
            valor4.Text = 0
            valor4.Focus()
        ElseIf CInt(valor5.Text) <= CInt(valor44.Text) Then
            MessageBox.Show("O valor final não pode ser menor ou igual que o inicial")
            valor5.Text = 0
            valor5.Focus()
        ElseIf CInt(valor6.Text) <= CInt(valor5.Text) Then
            MessageBox.Show("O valor final não pode ser menor ou igual que o inicial")
            valor6.Text = 0
            valor6.Focus()
        Else
            ' The hidden idparametro holds the key of the row loaded at startup or added here. Empty
            ' means no settings row exists yet, so one is added; otherwise that row is updated.
            If idparametro.Text = "" Then
                fidelis.M_valorpontos = CInt(txtpontos.Text)
                fidelis.M_valor1 = CInt(valor1.Text)
                fidelis.M_valor2 = CInt(valor2.Text)
                fidelis.M_valor3 = CInt(valor3.Text)
                fidelis.M_valor4 = CInt(valor4.Text)
                fidelis.M_valor5 = CInt(valor5.Text)
                fidelis.M_valor6 = CInt(valor6.Text)
                ' After the insert, the table is read again so the new row's key lands in
                ' idparametro. A second click then updates this row instead of adding another.
                fidelis.Incluirparam()
                sql = "select * from paramfidelis"
                var = clsban.Consulta(sql)
                If var.Rows.Count > 0 Then
                    idparametro.Text = var.Rows(0).Item("idparametro")
                End If
            Else
                ' The update path also sets the key, so alterarparam targets the row that was
                ' loaded or inserted earlier.
                fidelis.M_idparametro = CInt(idparametro.Text)
                fidelis.M_valorpontos = CInt(txtpontos.Text)
                fidelis.M_valor1 = CInt(valor1.Text)
                fidelis.M_valor2 = CInt(valor2.Text)
                fidelis.M_valor3 = CInt(valor3.Text)
                fidelis.M_valor4 = CInt(valor4.Text)
                fidelis.M_valor5 = CInt(valor5.Text)
                fidelis.M_valor6 = CInt(valor6.Text)
                fidelis.alterarparam()
            End If
        End If
    End Sub
End Class
