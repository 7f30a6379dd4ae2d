' Event handlers of the marcacao form that treat seventeen option check boxes as one single-choice
' group and lay out the product combo cbprod around the chosen option. Whichever box becomes
' checked unchecks all the others. Unchecking a box raises its own CheckedChanged, but every
' handler here acts only when its box is checked, so the clearing does not cascade. telecontrol,
' hydra, roca, atlas and itatiaia narrow cbprod and show cbempresaimporta and picempresa; the
' other handlers restore the wide layout, except ckuzze and ckkaf, which leave it as it was.
' Picking a product in cbprod looks it up in Form1.servicosuper, and consultauf turns a state name
' into its two-letter code.
Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports System.Drawing
Partial Public Class marcacao
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Wide layout: ostextocima is disabled, cbprod goes back to 643 pixels and cbempresaimporta
    ''' and picempresa are hidden, whichever option was chosen before.
    ''' </summary>
    Private Sub ckvelox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckvelox.CheckedChanged
        If ckvelox.Checked = True Then
            ostextocima.Enabled = False
            ckmondial.Checked = False
            ckjuvo.Checked = False
            brasil.Checked = False
            ckfacil.Checked = False
            ckeuropeauto.Checked = False
            ckike.Checked = False
            ckporto.Checked = False
            cktaki.Checked = False
            ckuzze.Checked = False
            ckkaf.Checked = False
            tokio.Checked = False
            ostextocima.Enabled = False
            telecontrol.Checked = False
            hydra.Checked = False
            roca.Checked = False
            atlas.Checked = False
            itatiaia.Checked = False
            cbprod.Size = New System.Drawing.Size(643, 21)
            cbempresaimporta.Visible = False
            picempresa.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Only leading spaces are stripped before an exact whole-text comparison, so " MINAS GERAIS"
    ''' gives MG, while a name with trailing spaces or a name not listed leaves the untyped result
    ''' at Nothing; every If is tested even after a match, and because equality is exact, PARA and
    ''' PARANA never both match.
    ''' </summary>
    Private Function consultauf(ByVal retuf)
        retuf = Microsoft.VisualBasic.LTrim(retuf)
        If retuf = "PARANA" Then
            consultauf = "PR"
        End If
        If retuf = "SAO PAULO" Then
            consultauf = "SP"
        End If
        If retuf = "RIO DE JANEIRO" Then
            consultauf = "RJ"
        End If
        If retuf = "ACRE" Then
            consultauf = "AC"
        End If
        If retuf = "ALAGOAS" Then
            consultauf = "AL"
        End If
        If retuf = "AMAPA" Then
            consultauf = "AP"
        End If
        If retuf = "AMAZONAS" Then
            consultauf = "AM"
        End If
        If retuf = "BAHIA" Then
            consultauf = "BA"
        End If
        If retuf = "BAHIA" Then
            consultauf = "BA"
        End If
        If retuf = "CEARA" Then
            consultauf = "CE"
        End If
        If retuf = "DISTRITO FEDERAL" Then
            consultauf = "DF"
        End If
        If retuf = "ESPIRITO SANTO" Then
            consultauf = "ES"
        End If
        If retuf = "GOIAS" Then
            consultauf = "GO"
        End If
        If retuf = "MARANHAO" Then
            consultauf = "MA"
        End If
        If retuf = "MATO GROSSO" Then
            consultauf = "MT"
        End If
        If retuf = "MATO GROSSO DO SUL" Then
            consultauf = "MS"
        End If
        If retuf = "MINAS GERAIS" Then
            consultauf = "MG"
        End If
        If retuf = "PARA" Then
            consultauf = "PA"
        End If
        If retuf = "PARAIBA" Then
            consultauf = "PB"
        End If
    End Function

    ''' <summary>
    ''' The only handler here that enables ostextocima; checking any other option here disables it
    ''' again, but unchecking cktaki by hand leaves it enabled because the handler does nothing when
    ''' the box is cleared.
    ''' </summary>
    Private Sub cktaki_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cktaki.CheckedChanged
        If cktaki.Checked = True Then
            ostextocima.Enabled = True
            ckmondial.Checked = False
            ckjuvo.Checked = False
            brasil.Checked = False
            ckfacil.Checked = False
            ckeuropeauto.Checked = False
            ckuzze.Checked = False
            ckkaf.Checked = False
            ckike.Checked = False
            ckvelox.Checked = False
            tokio.Checked = False
            ostextocima.Enabled = True
            ckporto.Checked = False
            telecontrol.Checked = False
            tokio.Checked = False
            hydra.Checked = False
            roca.Checked = False
            atlas.Checked = False
            itatiaia.Checked = False
            cbprod.Size = New System.Drawing.Size(643, 21)
            cbempresaimporta.Visible = False
            picempresa.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Same effect as ckvelox, apart from which box stays checked.
    ''' </summary>
    Private Sub tokio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tokio.CheckedChanged
        If tokio.Checked = True Then
            ostextocima.Enabled = False
            ckuzze.Checked = False
            ckkaf.Checked = False
            brasil.Checked = False
            ckmondial.Checked = False
            ckeuropeauto.Checked = False
            ckporto.Checked = False
            ckfacil.Checked = False
            ckeuropeauto.Checked = False
            ckike.Checked = False
            ckvelox.Checked = False
            cktaki.Checked = False
            ckjuvo.Checked = False
            ostextocima.Enabled = False
            telecontrol.Checked = False
            hydra.Checked = False
            roca.Checked = False
            atlas.Checked = False
            itatiaia.Checked = False
            cbprod.Size = New System.Drawing.Size(643, 21)
            cbempresaimporta.Visible = False
            picempresa.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Narrow layout: cbprod drops to 320 pixels wide and cbempresaimporta and picempresa appear.
    ''' Resizing before the clearing is harmless, because the handlers of the boxes unchecked below
    ''' return at once and none of them resets the layout.
    ''' </summary>
    Private Sub telecontrol_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles telecontrol.CheckedChanged
        If telecontrol.Checked = True Then
            cbprod.Size = New System.Drawing.Size(320, 21)
            picempresa.Visible = True
            cbempresaimporta.Visible = True
            ckuzze.Checked = False
            ckkaf.Checked = False
            ostextocima.Enabled = False
            brasil.Checked = False
            ckmondial.Checked = False
            ckeuropeauto.Checked = False
            ckporto.Checked = False
            ckfacil.Checked = False
            ckeuropeauto.Checked = False
            ckike.Checked = False
            ckvelox.Checked = False
            cktaki.Checked = False
            ckjuvo.Checked = False
            tokio.Checked = False
            hydra.Checked = False
            roca.Checked = False
            atlas.Checked = False
            itatiaia.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Same effect as telecontrol, apart from which box stays checked.
    ''' </summary>
    Private Sub hydra_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hydra.CheckedChanged
        If hydra.Checked = True Then
            cbprod.Size = New System.Drawing.Size(320, 21)
            cbempresaimporta.Visible = True
            picempresa.Visible = True
            ostextocima.Enabled = False
            brasil.Checked = False
            ckmondial.Checked = False
            ckuzze.Checked = False
            ckkaf.Checked = False
            ckeuropeauto.Checked = False
            ckporto.Checked = False
            ckfacil.Checked = False
            ckeuropeauto.Checked = False
            ckike.Checked = False
            ckvelox.Checked = False
            cktaki.Checked = False
            ckjuvo.Checked = False
            tokio.Checked = False
            telecontrol.Checked = False
            roca.Checked = False
            atlas.Checked = False
            itatiaia.Checked = False
        End If


    End Sub

    ''' <summary>
    ''' Same narrow layout as telecontrol; unchecking ckkaf and ckuzze first changes nothing, since
    ''' their handlers ignore a cleared box.
    ''' </summary>
    Private Sub roca_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles roca.CheckedChanged
        If roca.Checked = True Then
            ckkaf.Checked = False
            ckuzze.Checked = False
            cbprod.Size = New System.Drawing.Size(320, 21)
            picempresa.Visible = True
            cbempresaimporta.Visible = True
            ostextocima.Enabled = False
            brasil.Checked = False
            ckmondial.Checked = False
            ckeuropeauto.Checked = False
            ckporto.Checked = False
            ckfacil.Checked = False
            ckeuropeauto.Checked = False
            ckike.Checked = False
            ckvelox.Checked = False
            cktaki.Checked = False
            ckjuvo.Checked = False
            tokio.Checked = False
            telecontrol.Checked = False
            hydra.Checked = False
            atlas.Checked = False
            itatiaia.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Same effect as telecontrol, apart from which box stays checked.
    ''' </summary>
    Private Sub atlas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles atlas.CheckedChanged
        If atlas.Checked = True Then
            cbprod.Size = New System.Drawing.Size(320, 21)
            picempresa.Visible = True
            cbempresaimporta.Visible = True
            ostextocima.Enabled = False
            brasil.Checked = False
            ckmondial.Checked = False
            ckuzze.Checked = False
            ckkaf.Checked = False
            ckeuropeauto.Checked = False
            ckporto.Checked = False
            ckfacil.Checked = False
            ckeuropeauto.Checked = False
            ckike.Checked = False
            ckvelox.Checked = False
            cktaki.Checked = False
            ckjuvo.Checked = False
            tokio.Checked = False
            telecontrol.Checked = False
            hydra.Checked = False
            roca.Checked = False
            itatiaia.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' Same effect as telecontrol, apart from which box stays checked.
    ''' </summary>
    Private Sub itatiaia_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itatiaia.CheckedChanged
        If itatiaia.Checked = True Then
            cbprod.Size = New System.Drawing.Size(320, 21)
            ckkaf.Checked = False
            picempresa.Visible = True
            cbempresaimporta.Visible = True
            ostextocima.Enabled = False
            brasil.Checked = False
            ckuzze.Checked = False
            ckmondial.Checked = False
            ckeuropeauto.Checked = False
            ckporto.Checked = False
            ckfacil.Checked = False
            ckeuropeauto.Checked = False
            ckike.Checked = False
            ckvelox.Checked = False
            cktaki.Checked = False
            ckjuvo.Checked = False
            tokio.Checked = False
            telecontrol.Checked = False
            hydra.Checked = False
            roca.Checked = False
            atlas.Checked = False
        End If
    End Sub

    Private Sub cbprod_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbprod.SelectedIndexChanged
        ' SelectedValue has to be set when this fires, because ToString is called on it directly.
        Tempcod = cbprod.SelectedValue.ToString
        Dim Tempcod1 = cbprod.Text.ToString
        ' This matches the type name that meusdados' default ToString returns, which appears when
        ' SelectedValue is a meusdados item itself rather than one of its values; that selection
        ' skips the lookup.
        If Tempcod = "salao.marcacao+meusdados" Then
            GoTo 1
        End If
resto:
        Dim CpfCnpj As DataRow()
        ' The DataTable filter keeps rows with codigo '02', sessao 'False' and this product id;
        ' doubling single quotes keeps an id such as O'X inside the literal as O''X.
        CpfCnpj = Form1.servicosuper.Select("codigo='02' and sessao='False' and idproduto='" & Replace(Tempcod, "'", "''") & "' ")
        ' With no matching row the handler ends; otherwise the sixth column (index 5) of the first
        ' match is read.
        If CpfCnpj.Length <> 0 Then
            Dim tempcodText = CpfCnpj(0)(5)

        Else
            Exit Sub

        End If
1:

        Exit Sub

    End Sub

    Private Sub idservoutros_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles idservoutros.TextChanged

    End Sub

    ''' <summary>
    ''' Unlike the other handlers, this one leaves cbprod's size and the visibility of
    ''' cbempresaimporta and picempresa untouched, so the previous option's layout stays on screen.
    ''' </summary>
    Private Sub ckuzze_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckuzze.CheckedChanged
        If ckuzze.Checked = True Then
            ostextocima.Enabled = False
            brasil.Checked = False
            ckmondial.Checked = False
            ckkaf.Checked = False
            hydra.Checked = False
            ckeuropeauto.Checked = False
            ckporto.Checked = False
            ckfacil.Checked = False
            ckeuropeauto.Checked = False
            ckike.Checked = False
            ckvelox.Checked = False
            cktaki.Checked = False
            ckjuvo.Checked = False
            tokio.Checked = False
            telecontrol.Checked = False
            roca.Checked = False
            atlas.Checked = False
            itatiaia.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Like ckuzze, this clears the other options and disables ostextocima but keeps whatever
    ''' layout is showing.
    ''' </summary>
    Private Sub ckkaf_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckkaf.CheckedChanged
        If ckkaf.Checked = True Then
            ostextocima.Enabled = False
            brasil.Checked = False
            ckmondial.Checked = False
            ckuzze.Checked = False
            atlas.Checked = False
            ckeuropeauto.Checked = False
            ckporto.Checked = False
            ckfacil.Checked = False
            ckeuropeauto.Checked = False
            ckike.Checked = False
            ckvelox.Checked = False
            cktaki.Checked = False
            ckjuvo.Checked = False
            tokio.Checked = False
            telecontrol.Checked = False
            hydra.Checked = False
            roca.Checked = False
            itatiaia.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' An immutable id and name pair: the constructor is the only place the fields are set, they
    ''' are read back through getId and getName, and a default instance has id 0 and a Nothing name.
    ''' </summary>
    Structure meusdados 'declaração da meusdados
        Private RegiaoNome As String
        Private RegiaoId As Integer
        Public Sub New(ByVal id As Integer, ByVal nome As String)
            RegiaoNome = nome
            RegiaoId = id
        End Sub
        ReadOnly Property getName() As String
            Get
                Return Me.RegiaoNome
            End Get
        End Property
        ReadOnly Property getId() As Integer
            Get
                Return Me.RegiaoId
            End Get
        End Property
    End Structure

    ''' <summary>
    ''' The options EUROPE, USS - JUVO, MONDIAL, PT SEG. and BRASIL work like ckfacil: the one
    ''' checked clears every other option and gives cbprod its full width.
    ''' </summary>
    Private Sub seguradora_CheckedChanged(sender As Object, e As EventArgs) Handles ckeuropeauto.CheckedChanged, ckjuvo.CheckedChanged, ckmondial.CheckedChanged, ckporto.CheckedChanged, brasil.CheckedChanged
        ' The sender is cast to CheckBox, so this handler can only be wired to check box events.
        Dim marcado As CheckBox = CType(sender, CheckBox)
        If marcado.Checked = False Then Exit Sub
        ' The array holds all seventeen options and is rebuilt on every call; ck IsNot marcado
        ' spares the box that was just checked.
        For Each ck As CheckBox In {ckeuropeauto, ckjuvo, ckmondial, ckporto, brasil, ckfacil, ckike, ckvelox, cktaki, tokio, telecontrol, hydra, roca, atlas, itatiaia, ckuzze, ckkaf}
            If ck IsNot marcado And ck IsNot Nothing Then ck.Checked = False
        Next
        ' As with most options here, ostextocima is disabled, and the full-width layout hides
        ' cbempresaimporta and picempresa.
        ostextocima.Enabled = False
        cbprod.Size = New System.Drawing.Size(643, 21)
        cbempresaimporta.Visible = False
        picempresa.Visible = False
    End Sub
End Class
