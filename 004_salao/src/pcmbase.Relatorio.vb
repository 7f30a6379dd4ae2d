' Builds and shows Crystal Reports print jobs, filters the maintenance-plan grid, records
' completed maintenance, and stores a client logo. QR label printing fills the qrcodimprimi table
' with blank rows so the real label lands at a chosen position on the sheet, then binds the table
' to a qrcod_mail report shown in frmimp's viewer. The three search buttons run the same sequence:
' clear the grid, rebuild the delete button column, query through banco.Consulta, and pass the
' result to colorirpcm. The asset reports add an image column holding the logo from Form1.tablogo
' and pass the query result to arraysetores. The report is then bound to ativoimprimi.
Imports MySqlX.XDevAPI.Common
Imports salao.pcmbase

Imports System.Drawing.Printing
Imports System.IO
Imports MySql.Data.MySqlClient

Partial Public Class pcmbase
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Saves the image in its own RawFormat, so the bytes keep the image's original encoding.
    ''' PictureBox2_Click instead always re-encodes as JPEG.
    ''' </summary>
    Public Function imgToByteArray(ByVal img As Image) As Byte()
        Using mStream As New MemoryStream()
            img.Save(mStream, img.RawFormat)
            Return mStream.ToArray()
        End Using
    End Function



    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click


        ' A single four-slot array is reused for every row. Each Rows.Add takes the values when it
        ' is called, so later changes to the array do not affect rows already added.
        Dim row(3) As Object
        Dim quantos = 0
        Dim quantos1 = 0
        Dim registros As Object
        ' Clearing first means blank rows from an earlier print cannot shift where the new label
        ' lands.
        qrcodimprimi.Rows.Clear()
        ' The blank-row count is 11 per sheet column after the first, plus one per sheet row after
        ' the first. For column 3 and row 2 that is 11*3-11 = 22, plus 1, giving 23 blank rows, so
        ' the label is the 24th record. CDbl throws if either box holds non-numeric text.
        If CDbl(txtcoluna.Text) > 1 Then
            quantos1 = 11 * CDbl(txtcoluna.Text) - 11
        End If
        If CDbl(txtlinha.Text) > 1 Then
            quantos = CDbl(txtlinha.Text) - 1
        End If
        registros = quantos1 + quantos
        ' When both inputs are 1 or less, registros is 0 and no padding rows are added.
        For i As Integer = 0 To registros - 1
            ' A padding row has id 0, empty text, and an empty byte array, so the report's image
            ' field gets an empty picture rather than a null.
            row(0) = 0
            row(1) = ""
            row(2) = New Byte() {}
            row(3) = ""
            qrcodimprimi.Rows.Add(row)
        Next
        Dim imagem As Byte()
        imagem = Nothing
        Dim stream As New MemoryStream()
        Dim img As Image = PictureBox2.Image
        ' Always re-encodes the shown QR image as JPEG before it goes into the table.
        img.Save(stream, System.Drawing.Imaging.ImageFormat.Jpeg)
        imagem = stream.ToArray()

        ' The real label row goes last, after the padding.
        row(0) = 0
        row(1) = txtidpcm.Text
        row(2) = imagem
        row(3) = labeltag.Text

        qrcodimprimi.Rows.Add(row)

        Dim relatorio As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        Dim conBD As New Data.DataTable
        ' The viewer form is shown first, and its report source is assigned once the data is
        ' bound.
        frmimp.Show()

        Dim per As New qrcod_mail
        conBD = qrcodimprimi

        ' The report receives the padded table as it is, so row order alone sets the label's
        ' position on the page.
        per.SetDataSource(conBD)
        frmimp.CrystalReportViewer1.ReportSource = per



    End Sub


    Private Sub Label18_Click(sender As Object, e As EventArgs) Handles Label18.Click
        Panel2.Visible = True
    End Sub

    Private Sub Label20_Click(sender As Object, e As EventArgs) Handles Label20.Click
        Panel2.Visible = False
    End Sub

    Private Sub cbbusca_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbbusca.SelectedIndexChanged

    End Sub


    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click


        dgdpcm.Rows.Clear()

        PictureBox1.Image = Nothing
        ' Remove by name throws when no "btn" column exists yet, for example on the first search,
        ' so that error is swallowed. Removing and then adding keeps a single delete column at the
        ' right edge.
        Try
            dgdpcm.Columns.Remove("btn")
        Catch
        End Try

        '-------excluir---------
        Dim btn As New DataGridViewButtonColumn
        ' Every row's button shows the column's Text ("X") instead of a cell value.
        btn.UseColumnTextForButtonValue = True

        btn.HeaderText = "Excluir"

        btn.Text = "X"
        btn.Name = "btn"
        btn.DefaultCellStyle.ForeColor = Color.Red
        btn.DefaultCellStyle.BackColor = Color.Red
        dgdpcm.Columns.AddRange(New DataGridViewColumn() {btn})

        ' Matches the department as a substring. EscapeString escapes quote characters, and an
        ' empty box gives LIKE '%%', which matches every non-null dep.
        var = banco.Consulta("select * from cpmativos where dep  LIKE '%" & MySqlHelper.EscapeString(cbdepto.Text) & "%'")

        colorirpcm(var)


    End Sub

    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click

        dgdpcm.Rows.Clear()

        PictureBox1.Image = Nothing
        Try
            dgdpcm.Columns.Remove("btn")
        Catch
        End Try

        '-------excluir---------
        Dim btn As New DataGridViewButtonColumn
        btn.UseColumnTextForButtonValue = True

        btn.HeaderText = "Excluir"

        btn.Text = "X"
        btn.Name = "btn"
        btn.DefaultCellStyle.ForeColor = Color.Red
        btn.DefaultCellStyle.BackColor = Color.Red
        dgdpcm.Columns.AddRange(New DataGridViewColumn() {btn})

        ' Unlike the other two searches, this one joins clientes to match on the client's name and
        ' selects an explicit column list instead of every cpmativos column.
        var = banco.Consulta("select idcpm,dep,equipamento,c1,c2,c3,c4,c5,c6,c7,c8,c9,c10,c11,c12,c13,c14,c15,c16,c17,c18,c19,c20,c21,c22,c23,c24,c25,c26,c27,c28,c29,c30,c31,c32,c33,c34,c35,c36,c37,c38,c39,c40,c41,c42,c43,c44,c45,c46,c47,c48,c49,c50,c51,c52,elaboracao,aprovacao,local,periodicidade,idativo,pcm,idcliente,idsetor from clientes,cpmativos where clientes.id = cpmativos.idcliente and  clientes.nome  LIKE '%" & MySqlHelper.EscapeString(cbempresa.Text) & "%' and clientes.id=cpmativos.idcliente")

        colorirpcm(var)


    End Sub

    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click
        dgdpcm.Rows.Clear()

        PictureBox1.Image = Nothing
        Try
            dgdpcm.Columns.Remove("btn")
        Catch
        End Try

        '-------excluir---------
        Dim btn As New DataGridViewButtonColumn
        btn.UseColumnTextForButtonValue = True

        btn.HeaderText = "Excluir"

        btn.Text = "X"
        btn.Name = "btn"
        btn.DefaultCellStyle.ForeColor = Color.Red
        btn.DefaultCellStyle.BackColor = Color.Red
        dgdpcm.Columns.AddRange(New DataGridViewColumn() {btn})

        ' Same pattern as the department search, but the substring match is on the elaboracao
        ' column.
        var = banco.Consulta("select * from cpmativos where elaboracao  LIKE '%" & MySqlHelper.EscapeString(cbelaboracao.Text) & "%'")

        colorirpcm(var)

    End Sub

    ''' <summary>
    ''' Enters maintenance-entry mode: it swaps the button for the technician picker, the date field
    ''' and the save/cancel buttons, and reloads the technician list through carrega_funcionario.
    ''' </summary>
    Private Sub botaomanutencao_Click(sender As Object, e As EventArgs) Handles botaomanutencao.Click

        botaomanutencao.Visible = False
        btcancelamanu.Visible = True
        btcgravamanu.Visible = True
        combopro.Visible = True
        datamanu.Visible = True
        carrega_funcionario()

    End Sub

    ''' <summary>
    ''' Leaves entry mode without writing anything, restoring the same visibility state that a
    ''' successful save restores.
    ''' </summary>
    Private Sub btcancelamanu_Click(sender As Object, e As EventArgs) Handles btcancelamanu.Click
        botaomanutencao.Visible = True
        btcancelamanu.Visible = False
        btcgravamanu.Visible = False
        combopro.Visible = False
        datamanu.Visible = False

    End Sub

    Private Sub combopro_SelectedIndexChanged(sender As Object, e As EventArgs) Handles combopro.SelectedIndexChanged
        ' The chosen technician's id is copied into idfuncionario, and btcgravamanu_Click inserts
        ' it as idtecnico.
        idfuncionario.Text = combopro.SelectedValue.ToString
        Dim var As String

    End Sub

    Private Sub btcgravamanu_Click(sender As Object, e As EventArgs) Handles btcgravamanu.Click

        ' The placeholder text counts as "nothing chosen", so the save stops without touching the
        ' database.
        If combopro.Text = "SELECIONE UM PROFISSIONAL" Then
            Exit Sub
        End If
        Dim var

        ' Records that maintenance plan txtidpcm was done on the chosen date by the chosen
        ' technician. The date is sent as a zero-padded year/month/day string, and the text values
        ' are escaped before concatenation.
        var = "insert into controlepmoc (idcpm,realizada,tecnico,idtecnico) values ('" & MySqlHelper.EscapeString(txtidpcm.Text) & "','" & Format(datamanu.Value, "yyyy/MM/dd") & "','" & MySqlHelper.EscapeString(combopro.Text) & "','" & MySqlHelper.EscapeString(idfuncionario.Text) & "')"


        banco.EXECUTAR_COMANDO(var)

        MessageBox.Show("MANUTENÇÃO INSERIDA COM SUCESSO", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.None)

        ' After the insert, the form returns to the same state that cancel produces.
        botaomanutencao.Visible = True
        btcancelamanu.Visible = False
        btcgravamanu.Visible = False
        combopro.Visible = False
        datamanu.Visible = False
        ' Re-runs the tab's click handler with this event's arguments after the new record is
        ' written.
        tabpcm_Click(sender, e)
    End Sub


    Private Sub Button18_Click(sender As Object, e As EventArgs) Handles Button18.Click
        Panel3.Visible = False
    End Sub

    Private Sub OpenFileDialog1_FileOk(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles selecionar.FileOk

    End Sub

    ''' <summary>
    ''' Lets the user pick an image, shows it in PictureBox1, and writes it as JPEG bytes to
    ''' clientes.logo for the client id in idec.
    ''' </summary>
    Public Sub OpenImage()
        selecionar.Filter = "Image files (*.jpg, *.jpeg, .png) |*.jpg; *.jpeg; *.png"
        ' Mostrar qual o tipo de arquivo que deseja selecionar
        selecionar.Title = "Selecione um arquivo JPG para inserir no campo Foto"
        ' Titulo da janela que será criada
        If selecionar.ShowDialog() <> DialogResult.OK Then Exit Sub
        ' An empty name or the dialog's default name means no real file, so nothing is loaded or
        ' stored.
        If selecionar.FileName = "" Or selecionar.FileName = "OpenFileDialog1" Then
        Else
            ' The image is copied into a new Bitmap before the source is disposed, so the file is
            ' not kept locked. The previous picture is disposed only after the replacement is in
            ' place.
            Dim anterior As Image = PictureBox1.Image
            Using origem As Image = Image.FromFile(selecionar.FileName)
                PictureBox1.Image = New Bitmap(origem)
            End Using
            If anterior IsNot Nothing Then anterior.Dispose()
            Dim conn As New MySqlConnection(banco.conexao)
            Dim fileName As String
            Dim Length As UInteger
            Dim data As Byte()
            fileName = "treta10.jpg"


            Dim stream As MemoryStream = New MemoryStream()
            PictureBox1.Image.Save(stream, System.Drawing.Imaging.ImageFormat.Jpeg)
            data = stream.GetBuffer()

            Length = CUInt(stream.Length)
            stream.Close()

            ' The image bytes and the id go in as parameters, not as concatenated text.
            Dim cmd As New MySqlCommand("update clientes set logo=@img where id=@id", conn)
            ' Adicionando o arquivo a tabela na coluna LogoMarca
            cmd.Parameters.AddWithValue("@img", stream.ToArray()) ' Adionando o arquivo a tabela na coluna LogoMarca
            cmd.Parameters.AddWithValue("@id", idec.Text)
            conn.Open()
            If cmd.ExecuteNonQuery = 1 Then
            Else
            End If
            conn.Close()
        End If
    End Sub

    Private Sub btlogo_Click(sender As Object, e As EventArgs) Handles btlogo.Click
        OpenImage()


    End Sub


    ''' <summary>
    ''' Opens the client lookup form and sets its origem to "pcm_base_setor".
    ''' </summary>
    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click
        FrmConCli.Show()
        FrmConCli.origem = "pcm_base_setor"

    End Sub


    ''' <summary>
    ''' Pairs an integer id with a name. Both are set only through the constructor and read through
    ''' the two read-only properties.
    ''' </summary>
    Structure meusdados
        Private RegiaoNome As String, RegiaoId As Integer
        Public Sub New(id As Integer, nome As String)
            RegiaoNome = nome
            RegiaoId = id
        End Sub

        Public ReadOnly Property getName As String
            Get
                Return RegiaoNome
            End Get
        End Property

        Public ReadOnly Property getId As Integer
            Get
                Return RegiaoId
            End Get
        End Property

    End Structure

    Private Sub ToolStripStatusLabel1_Click(sender As Object, e As EventArgs) Handles ToolStripStatusLabel1.Click
        Panel4.Visible = True
    End Sub

    Private Sub Button17_Click(sender As Object, e As EventArgs) Handles Button17.Click
        Panel4.Visible = False

    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click

        If rb1.Checked = True Then
            ' This branch prints one asset, chosen by status. The inner join with qrcod leaves out
            ' any asset that has no qrcod row; the other two branches do the same.
            Dim var = banco.Consulta("select ativos.idativo,ativos.nome,ativos.numero,ativos.serie,ativos.transporte,ativos.operacao,ativos.manutencao,ativos.armazenagem,ativos.compra,ativos.origem,ativos.tag,ativos.criticidade,ativos.local,ativos.necessidade,ativos.idcliente,clientes.nome,qrcod.qrcod from ativos,clientes,qrcod where ativos.idativo='" & status & "' and clientes.id=ativos.idcliente and ativos.idativo = qrcod.idativo")
            Dim dimagem As New DataColumn
            With dimagem
                .DataType = GetType(Byte())
                .AllowDBNull = True
                .ColumnName = "imagem"

                ' When the table gets this column, each existing row takes the default value.
                ' Every row therefore carries the first cell of Form1.tablogo, or an empty byte
                ' array when no logo is loaded.
                If Form1.tablogo.Rows.Count > 0 Then
                    .DefaultValue = Form1.tablogo.Rows(0)(0)
                Else
                    .DefaultValue = New Byte() {}
                End If
            End With
            var.Columns.Add(dimagem)
            arraysetores(var)

            frmimp.Show()

            ' A single asset uses the ativosreldet layout, while the per-client and all-asset
            ' branches use ativosrel.
            Dim dep As New ativosreldet
            dep.SetDataSource(ativoimprimi)
            frmimp.CrystalReportViewer1.ReportSource = dep


        ElseIf rb2.Checked = True Then
            ' This branch prints every asset of the client whose id is in txtidcadastro.
            Dim var = banco.Consulta("select ativos.idativo,ativos.nome,ativos.numero,ativos.serie,ativos.transporte,ativos.operacao,ativos.manutencao,ativos.armazenagem,ativos.compra,ativos.origem,ativos.tag,ativos.criticidade,ativos.local,ativos.necessidade,ativos.idcliente,clientes.nome,qrcod.qrcod from ativos,clientes,qrcod where ativos.idcliente='" & MySqlHelper.EscapeString(txtidcadastro.Text) & "' and clientes.id=ativos.idcliente and ativos.idativo = qrcod.idativo")
            Dim dimagem As New DataColumn
            With dimagem
                .DataType = GetType(Byte())
                .AllowDBNull = True
                .ColumnName = "imagem"

                If Form1.tablogo.Rows.Count > 0 Then
                    .DefaultValue = Form1.tablogo.Rows(0)(0)
                Else
                    .DefaultValue = New Byte() {}
                End If
            End With
            var.Columns.Add(dimagem)
            arraysetores(var)

            frmimp.Show()

            Dim dep As New ativosrel
            dep.SetDataSource(ativoimprimi)
            frmimp.CrystalReportViewer1.ReportSource = dep


        Else
            ' This branch prints every asset of every client, with no filter beyond the joins.
            Dim var = banco.Consulta("select ativos.idativo,ativos.nome,ativos.numero,ativos.serie,ativos.transporte,ativos.operacao,ativos.manutencao,ativos.armazenagem,ativos.compra,ativos.origem,ativos.tag,ativos.criticidade,ativos.local,ativos.necessidade,ativos.idcliente,clientes.nome,qrcod.qrcod from ativos,clientes,qrcod where clientes.id=ativos.idcliente and ativos.idativo = qrcod.idativo")

            Dim dimagem As New DataColumn
            With dimagem
                .DataType = GetType(Byte())
                .AllowDBNull = True
                .ColumnName = "imagem"

                If Form1.tablogo.Rows.Count > 0 Then
                    .DefaultValue = Form1.tablogo.Rows(0)(0)
                Else
                    .DefaultValue = New Byte() {}
                End If
            End With
            var.Columns.Add(dimagem)
            arraysetores(var)

            frmimp.Show()

            Dim dep As New ativosrel
            dep.SetDataSource(ativoimprimi)
            frmimp.CrystalReportViewer1.ReportSource = dep

        End If
        ' Panel4 is hidden whichever report was produced.
        Panel4.Visible = False

    End Sub
End Class
