' Fills the conductor combo box from the condutores table, mirrors the chosen conductor's id into
' a text box, and colours checklist boxes red while they are ticked. carrega_combo2 builds a list
' of meusdados entries headed by a SELECIONE entry and binds it to txtcondutor. Both that binding
' and later user choices raise txtcondutor_SelectedIndexChanged, which copies the selected value
' into txtidcondutor. The ck1 to ck32 methods share no state: each reads only its own box's
' Checked flag and sets only that box's BackColor.
Partial Public Class checklist
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Queries the database again on every call and binds a brand new list, replacing any earlier
    ''' DataSource. Entries follow the query's row order after the placeholder, so rows (7, X) and
    ''' (9, Y) give the list SELECIONE/1000000, X/7, Y/9.
    ''' </summary>
    Public Sub carrega_combo2()
        Dim existe As DataTable
        Dim result As New ArrayList

        result.Clear()

        ' Column 0 is read as the id and column 1 as the display name, so the order of the select
        ' list matters; CInt and CStr expect neither value to be null.
        existe = banco.Consulta("select idcondutor, nome as Nome from condutores")

        ' With an empty table nothing is bound and the combo keeps whatever list it had before, so
        ' the placeholder is only added when at least one conductor exists.
        If (existe.Rows.Count > 0) Then

            Dim i As Integer

            With result
                ' The placeholder sits at index 0, so a freshly bound combo shows SELECIONE and
                ' reports 1000000 as its value until the user picks a conductor.
                .Add(New meusdados(1000000, "SELECIONE"))

                For i = 0 To existe.Rows.Count - 1
                    .Add(New meusdados(CInt(existe.Rows(i).Item(0)), CStr(existe.Rows(i).Item(1))))
                Next
            End With

            ' DisplayMember and ValueMember name properties that are read from each meusdados
            ' entry, so they must match its public property names exactly. Assigning DataSource
            ' already raises SelectedIndexChanged before ValueMember is set, and at that moment
            ' SelectedValue is the whole entry rather than its id.
            With txtcondutor
                .DataSource = result
                .DisplayMember = "getName"
                .ValueMember = "getId"
            End With
        Else
        End If
    End Sub

    ''' <summary>
    ''' Runs on every change of selection, including those caused by the binding in carrega_combo2,
    ''' and writes SelectedValue as text into txtidcondutor. With the list above, picking Y puts 9
    ''' there and the placeholder puts 1000000.
    ''' </summary>
    Private Sub txtcondutor_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtcondutor.SelectedIndexChanged
        Dim selecionado As String = Nothing

        ' selecionado stays Nothing, so Case Else is the branch taken.
        Select Case selecionado

            Case "salao.marcacao+meusdados"

            Case Else

                txtidcondutor.Text = txtcondutor.SelectedValue.ToString
        End Select
    End Sub

    ''' <summary>
    ''' A ticked box turns red. Unticking assigns Nothing, which for the Color structure is
    ''' Color.Empty, and a control given Color.Empty as BackColor falls back to its parent's
    ''' background.
    ''' </summary>
    Private Sub ck1_CheckedChanged(sender As Object, e As EventArgs)
        If (ck1.Checked = True) Then
            ck1.BackColor = Color.Red
        Else
            ck1.BackColor = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Same colour rule as ck1, applied to ck2. The Handles clause attaches it, so it fires both
    ''' for user clicks and for code that sets Checked.
    ''' </summary>
    Private Sub ck2_CheckedChanged(sender As Object, e As EventArgs) Handles ck2.CheckedChanged
        If (ck2.Checked = True) Then
            ck2.BackColor = Color.Red
        Else
            ck2.BackColor = Nothing
        End If
    End Sub

    Private Sub ck3_CheckedChanged(sender As Object, e As EventArgs) Handles ck3.CheckedChanged
        If (ck3.Checked = True) Then
            ck3.BackColor = Color.Red
        Else
            ck3.BackColor = Nothing
        End If
    End Sub

    Private Sub ck4_CheckedChanged(sender As Object, e As EventArgs) Handles ck4.CheckedChanged
        If (ck4.Checked = True) Then
            ck4.BackColor = Color.Red
        Else
            ck4.BackColor = Nothing
        End If
    End Sub

    Private Sub ck5_CheckedChanged(sender As Object, e As EventArgs) Handles ck5.CheckedChanged
        If (ck5.Checked = True) Then
            ck5.BackColor = Color.Red
        Else
            ck5.BackColor = Nothing
        End If
    End Sub

    Private Sub ck6_CheckedChanged(sender As Object, e As EventArgs) Handles ck6.CheckedChanged
        If (ck6.Checked = True) Then
            ck6.BackColor = Color.Red
        Else
            ck6.BackColor = Nothing
        End If
    End Sub

    Private Sub ck7_CheckedChanged(sender As Object, e As EventArgs) Handles ck7.CheckedChanged
        If (ck7.Checked = True) Then
            ck7.BackColor = Color.Red
        Else
            ck7.BackColor = Nothing
        End If
    End Sub

    Private Sub ck8_CheckedChanged(sender As Object, e As EventArgs) Handles ck8.CheckedChanged
        If (ck8.Checked = True) Then
            ck8.BackColor = Color.Red
        Else
            ck8.BackColor = Nothing
        End If
    End Sub

    Private Sub ck9_CheckedChanged(sender As Object, e As EventArgs) Handles ck9.CheckedChanged
        If (ck9.Checked = True) Then
            ck9.BackColor = Color.Red
        Else
            ck9.BackColor = Nothing
        End If
    End Sub

    Private Sub ck10_CheckedChanged(sender As Object, e As EventArgs) Handles ck10.CheckedChanged
        If (ck10.Checked = True) Then
            ck10.BackColor = Color.Red
        Else
            ck10.BackColor = Nothing
        End If
    End Sub

    Private Sub ck11_CheckedChanged(sender As Object, e As EventArgs) Handles ck11.CheckedChanged
        If (ck11.Checked = True) Then
            ck11.BackColor = Color.Red
        Else
            ck11.BackColor = Nothing
        End If
    End Sub

    Private Sub ck12_CheckedChanged(sender As Object, e As EventArgs) Handles ck12.CheckedChanged
        If (ck12.Checked = True) Then
            ck12.BackColor = Color.Red
        Else
            ck12.BackColor = Nothing
        End If
    End Sub

    Private Sub ck13_CheckedChanged(sender As Object, e As EventArgs) Handles ck13.CheckedChanged
        If (ck13.Checked = True) Then
            ck13.BackColor = Color.Red
        Else
            ck13.BackColor = Nothing
        End If
    End Sub

    Private Sub ck14_CheckedChanged(sender As Object, e As EventArgs) Handles ck14.CheckedChanged
        If (ck14.Checked = True) Then
            ck14.BackColor = Color.Red
        Else
            ck14.BackColor = Nothing
        End If
    End Sub

    Private Sub ck15_CheckedChanged(sender As Object, e As EventArgs) Handles ck15.CheckedChanged
        If (ck15.Checked = True) Then
            ck15.BackColor = Color.Red
        Else
            ck15.BackColor = Nothing
        End If
    End Sub

    Private Sub ck16_CheckedChanged(sender As Object, e As EventArgs) Handles ck16.CheckedChanged
        If (ck16.Checked = True) Then
            ck16.BackColor = Color.Red
        Else
            ck16.BackColor = Nothing
        End If
    End Sub

    Private Sub ck17_CheckedChanged(sender As Object, e As EventArgs) Handles ck17.CheckedChanged
        If (ck17.Checked = True) Then
            ck17.BackColor = Color.Red
        Else
            ck17.BackColor = Nothing
        End If
    End Sub

    Private Sub ck18_CheckedChanged(sender As Object, e As EventArgs) Handles ck18.CheckedChanged
        If (ck18.Checked = True) Then
            ck18.BackColor = Color.Red
        Else
            ck18.BackColor = Nothing
        End If
    End Sub

    Private Sub ck19_CheckedChanged(sender As Object, e As EventArgs) Handles ck19.CheckedChanged
        If (ck19.Checked = True) Then
            ck19.BackColor = Color.Red
        Else
            ck19.BackColor = Nothing
        End If
    End Sub

    Private Sub ck20_CheckedChanged(sender As Object, e As EventArgs) Handles ck20.CheckedChanged
        ' Checked is also True for a three-state box in the indeterminate state, so that state is
        ' painted red as well.
        If (ck20.Checked = True) Then
            ck20.BackColor = Color.Red
        Else
            ck20.BackColor = Nothing
        End If
    End Sub

    Private Sub ck21_CheckedChanged(sender As Object, e As EventArgs) Handles ck21.CheckedChanged
        If (ck21.Checked = True) Then
            ck21.BackColor = Color.Red
        Else
            ck21.BackColor = Nothing
        End If
    End Sub

    Private Sub ck22_CheckedChanged(sender As Object, e As EventArgs) Handles ck22.CheckedChanged
        If (ck22.Checked = True) Then
            ck22.BackColor = Color.Red
        Else
            ck22.BackColor = Nothing
        End If
    End Sub

    Private Sub ck23_CheckedChanged(sender As Object, e As EventArgs) Handles ck23.CheckedChanged
        If (ck23.Checked = True) Then
            ck23.BackColor = Color.Red
        Else
            ck23.BackColor = Nothing
        End If
    End Sub

    Private Sub ck24_CheckedChanged(sender As Object, e As EventArgs) Handles ck24.CheckedChanged
        If (ck24.Checked = True) Then
            ck24.BackColor = Color.Red
        Else
            ck24.BackColor = Nothing
        End If
    End Sub

    Private Sub ck25_CheckedChanged(sender As Object, e As EventArgs) Handles ck25.CheckedChanged
        If (ck25.Checked = True) Then
            ck25.BackColor = Color.Red
        Else
            ck25.BackColor = Nothing
        End If
    End Sub

    Private Sub ck26_CheckedChanged(sender As Object, e As EventArgs) Handles ck26.CheckedChanged
        If (ck26.Checked = True) Then
            ck26.BackColor = Color.Red
        Else
            ck26.BackColor = Nothing
        End If
    End Sub

    Private Sub ck27_CheckedChanged(sender As Object, e As EventArgs) Handles ck27.CheckedChanged
        If (ck27.Checked = True) Then
            ck27.BackColor = Color.Red
        Else
            ck27.BackColor = Nothing
        End If
    End Sub

    Private Sub ck28_CheckedChanged(sender As Object, e As EventArgs) Handles ck28.CheckedChanged
        If (ck28.Checked = True) Then
            ck28.BackColor = Color.Red
        Else
            ck28.BackColor = Nothing
        End If
    End Sub

    Private Sub ck29_CheckedChanged(sender As Object, e As EventArgs) Handles ck29.CheckedChanged
        If (ck29.Checked = True) Then
            ck29.BackColor = Color.Red
        Else
            ck29.BackColor = Nothing
        End If
    End Sub

    Private Sub ck30_CheckedChanged(sender As Object, e As EventArgs) Handles ck30.CheckedChanged
        If (ck30.Checked = True) Then
            ck30.BackColor = Color.Red
        Else
            ck30.BackColor = Nothing
        End If
    End Sub

    Private Sub ck31_CheckedChanged(sender As Object, e As EventArgs) Handles ck31.CheckedChanged
        If (ck31.Checked = True) Then
            ck31.BackColor = Color.Red
        Else
            ck31.BackColor = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Each handler names its box directly instead of using sender, so a new checklist box only
    ''' turns red once it has a handler of its own like this one.
    ''' </summary>
    Private Sub ck32_CheckedChanged(sender As Object, e As EventArgs) Handles ck32.CheckedChanged
        If (ck32.Checked = True) Then
            ck32.BackColor = Color.Red
        Else
            ck32.BackColor = Nothing
        End If
    End Sub

End Class
