' Partial form class that sets up a service-order screen and looks up travel distance from stored
' coordinates to an address. The Load handler sets fonts and fills an empty city and UF from
' Form1. It then picks visibility, enabled state, layout and background from the form-level values
' origem and estado. Several branches call carregaos, carrega_cidades and carrega_estados, and run
' txtuf_SelectedIndexChanged directly. checar_kilometragem queries the maps table through
' banco.Consulta, calls the Google Distance Matrix XML service with the key in
' Form1.chavegooglemaps, and writes one parsed value into kilometragem.
Imports System.Text
Imports System.Data
Imports System.Data.OleDb
Imports System.Data.Common
Imports MySql.Data.MySqlClient
Imports MySql.Data
Imports System.Net.Mail
Imports System.Text.RegularExpressions
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.IO.Path
Imports System.Drawing.Imaging
Imports System
Partial Public Class ordemservicoe
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds an origins list from the maps table, requests the distance matrix to endereco, and
    ''' puts one parsed "text" value into kilometragem.Text. Every path returns Nothing, and the
    ''' empty Catch swallows any exception, so on failure the label keeps its previous text.
    ''' </summary>
    Private Function checar_kilometragem(endereco) As Object
        Try

            Dim MapStr As Object = "https://maps.googleapis.com/maps/api/distancematrix/xml?origins="
            Dim sql As Object = "select latitudeini,longitudeini from maps"
            Dim dt As DataTable = banco.Consulta(sql)
            ' With no maps rows the user is told the professional is not logged in, and the
            ' function exits with its default Nothing before any request is made.
            If dt.Rows.Count = 0 Then
                MessageBox.Show("O profissional não está logado no aplicativo.")
                Exit Function
            End If
            Dim origin As Object
            Dim origin_e As Object
            For i = 0 To dt.Rows.Count - 1
                Dim glatitude As Object = dt.Rows(i).Item(0)
                Dim glongitude As Object = dt.Rows(i).Item(1)
                ' Rows where either coordinate is DBNull add nothing to origin, and origin_e keeps
                ' the last value that was built.
                If Not IsDBNull(glatitude) And Not IsDBNull(glongitude) Then
                    origin = origin + glatitude & "," & glongitude & "|"
                    origin_e = origin
                End If
            Next

            ' Only the destination is percent-escaped with Uri.EscapeDataString. The origin
            ' coordinates, separators and key go into the query string as they stand.
            Dim url As String = MapStr & origin_e & "&destinations=" & System.Uri.EscapeDataString(Convert.ToString(endereco)) & "&mode=CAR&language=PT&sensor=false&avoidTolls=TRUE&key=" & Form1.chavegooglemaps

            Using request As System.Net.WebClient = New System.Net.WebClient()  'iniciando uma webconexão

            request.Encoding = System.Text.Encoding.UTF8

            Dim result = request.DownloadString(url)
            End Using

            ' XmlTextReader opens the URL itself, so the service is requested a second time here,
            ' separately from the DownloadString above.
            Using reader As System.Xml.XmlTextReader = New System.Xml.XmlTextReader(url)
            Dim ta As Integer = 0
            Dim table As DataTable = New DataTable()
            Dim stack As Stack = New Stack()
            Dim stackkm As Stack = New Stack()
            table.Columns.Add("id", GetType(Integer))
            table.Columns.Add("nome", GetType(String))
            table.Columns.Add("latitude", GetType(String))
            table.Columns.Add("longitude", GetType(Date))
            table.Columns.Add("duracao", GetType(String))
            table.Columns.Add("distancia", GetType(Date))

            While reader.Read()
                ' Every "text" element, at any depth, is counted by ta. Positions 0, 2, 4… go to
                ' stackkm and positions 1, 3, 5… go to stack. For example, texts t0, t1, t2, t3
                ' leave stackkm holding t0 and t2, and stack holding t1 and t3.
                If reader.NodeType = System.Xml.XmlNodeType.Element AndAlso reader.Name = "text" Then

                    If (ta Mod 2 = 0) Then
                        stackkm.Push(reader.ReadElementString())
                    Else
                        stack.Push(reader.ReadElementString())
                    End If

                    ta += 1
                Else
                    ' A node that is not a "text" element makes the loop call Read a second time,
                    ' so two nodes are consumed on that pass instead of one.
                    reader.Read()
                End If
            End While
            ' Stack.ToArray returns items in pop order, so index 0 is the last item pushed. In the
            ' example above, tempo(0) is t3, not t1.
            Dim tempo As Array = stack.ToArray

            Dim endereco_array As Array = stackkm.ToArray
            ' If no "text" elements were read, indexing the empty array throws, and the exception
            ' is caught by the outer Try.
            Dim endereco_arrayr As String = endereco_array(0)
            kilometragem.Text = tempo(0)
            End Using

        Catch
        End Try

        Return Nothing
    End Function
    ''' <summary>
    ''' Sets up the form on each load. Fonts and default city and UF come first, then panels and
    ''' optional controls are hidden, and last the branches on origem decide what stays visible or
    ''' editable.
    ''' </summary>
    Private Sub ordemservico_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Button10.Enabled = False
        txtnomepro.Font = New Font("Montserrat", 10, FontStyle.Bold)
        txtendereco.Font = New Font("Montserrat", 10, FontStyle.Bold)
        txtbairro.Font = New Font("Montserrat", 10, FontStyle.Bold)
        txtcidade.Font = New Font("Montserrat", 10, FontStyle.Bold)
        txtuf.Font = New Font("Montserrat", 10, FontStyle.Bold)
        txtdex.Font = New Font("Montserrat", 8, FontStyle.Bold)
        txtproduto.Font = New Font("Montserrat", 11, FontStyle.Bold)
        txtoperadora.Font = New Font("Montserrat", 11, FontStyle.Bold)
        txtdp.Font = New Font("Montserrat", 8, FontStyle.Bold)
        txtavaria.Font = New Font("Montserrat", 8, FontStyle.Bold)
        txtlaudo.Font = New Font("Montserrat", 8, FontStyle.Bold)
        txtorcamento.Font = New Font("Montserrat", 8, FontStyle.Bold)
        txtnomeusuario.Font = New Font("Montserrat", 9, FontStyle.Bold)
        txtsenha.Font = New Font("Montserrat", 11, FontStyle.Bold)
        kilometragem.Font = New Font("Montserrat", 10, FontStyle.Bold)
        txtmarcamodelo.Font = New Font("Montserrat", 8, FontStyle.Bold)
        txtequipamento.Font = New Font("Montserrat", 8, FontStyle.Bold)

        ' Only empty fields take the defaults from Form1, so values already placed in txtcidade or
        ' txtuf before Load are kept.
        If txtcidade.Text = "" Then
            txtcidade.Text = Form1.cidade
        End If

        If txtuf.Text = "" Then
            txtuf.Text = Form1.estado
        End If


        boneco.Visible = False
        labelatu.Visible = False
        removeos.Visible = False
        Panel1.Visible = False
        Panel2.Visible = False
        Panel3.Visible = False
        ckabreretorno.Visible = False
        ckprecificar.Visible = False
        lbprecificar.Visible = True
        labelretorno.Visible = False
        picprevia.Visible = False
        picprevianao.Visible = True

        ' "log" opens the order for viewing only: the action buttons are disabled, and the
        ' background depends on whether estado equals "ok".
        If origem = "log" Then
            removeos.Visible = True

            Button1.Enabled = False
            btncancelar.Enabled = False
            CheckBox1.Enabled = False
            Button10.Enabled = False
            btnrecebido.Enabled = False


            If estado = "ok" Then
                Me.BackgroundImage = My.Resources.fundoordemservioco_fw
            Else
                Me.BackgroundImage = My.Resources.fundoordemserviococancelado_fw
            End If
            carregaos()

        Else
            botaofoto.Visible = False
            txtendereco.Focus()
            ' Each of these origins loads the order with carregaos and then runs the UF change
            ' handler directly, as if the user had changed the state.
            If origem = "agenda" Then
                carregaos()
                CheckBox1.Visible = False
                Label9.Visible = False
                ckabreretorno.Visible = True
                labelretorno.Visible = True
                txtuf_SelectedIndexChanged(sender, e)
            ElseIf origem = "consultaos" Then
                CheckBox1.Visible = False
                Label9.Visible = False
                barra.Enabled = True
                ckabreretorno.Visible = True
                labelretorno.Visible = True
                carregaos()
                txtuf_SelectedIndexChanged(sender, e)
            ElseIf origem = "retgarantia" Then
                CheckBox1.Visible = True
                ckprecificar.Visible = True
                lbprecificar.Visible = True
                Button10.Enabled = False
                Label9.Visible = True
                carregaos()
                txtuf_SelectedIndexChanged(sender, e)
            End If
            ' Only "agenda" and "consultaos" keep the extra controls. Every other origin hides
            ' them, and all but "retgarantia" move the header number fields to fixed coordinates.
            If origem = "agenda" Or origem = "consultaos" Then
                carrega_cidades()
                carrega_estados()
            Else
                CheckBox1.Visible = True
                ckprecificar.Visible = True
                lbprecificar.Visible = True
                PictureBox1.Visible = False
                PictureBox2.Visible = False
                TextBox1.Visible = False
                Label10.Visible = False
                Button10.Visible = False
                Button11.Visible = False
                de.Visible = False

                If Not origem = "retgarantia" Then


                    Label1.Location = New Point(515, 14)
                    txtnumos.Location = New Point(610, 4)
                    barra.Location = New Point(797, 4)
                    txteb.Location = New Point(780, 10)

                End If


                carrega_cidades()
                carrega_estados()
            End If

            ' "retgarantia" already ran its branch above and also enters this one, so its later
            ' settings here (such as hiding CheckBox1 and ckprecificar) override the earlier ones.
            If origem = "marcacao" Or origem = "retgarantia" Then
                Button7.Enabled = False
                Button3.Enabled = False
                Button7.Visible = False

                Button3.Visible = False
                lbprecificar.Visible = False
                labelretorno.Visible = False

                btnalarme.Enabled = False
                ckalarme.Enabled = False

                Label9.Visible = False
                ckprecificar.Visible = False
                CheckBox1.Visible = False
                ckimg.Visible = False

                Panel2.Visible = True
                ControlBox = False
                Me.BackgroundImage = My.Resources.fundoordemservioco_entrada_fw
                txtnumos.Enabled = True
                barra.Enabled = True
                barra.ReadOnly = False
            ElseIf origem = "marcacao_outros" Then
                Button7.Enabled = False
                Button3.Enabled = False
                Button7.Visible = False

                Button3.Visible = False
                lbprecificar.Visible = False
                labelretorno.Visible = False

                btnalarme.Enabled = False
                Button10.Enabled = False
                ckalarme.Enabled = False

                Label9.Visible = False
                ckprecificar.Visible = False
                CheckBox1.Visible = False
                ckimg.Visible = False

                Panel2.Visible = False
                ControlBox = False
                Me.BackgroundImage = My.Resources.fundoordemservioco_entrada_fw
                txtnumos.Enabled = True
                barra.Enabled = True
                barra.ReadOnly = False
            Else
                ' For any other origin, the order number and barra become editable only when
                ' txtoperadora matches one of these exact strings.
                If txtoperadora.Text = "BRASIL ASSIST" Or txtoperadora.Text = "BRASIL" Or txtoperadora.Text = "EUROPE" Or txtoperadora.Text = "Taki" Then
                    txtnumos.ReadOnly = False
                    barra.ReadOnly = False
                    barra.Enabled = True
                End If
                ControlBox = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Splits on runs of non-word characters. For example, "Rua A, 10" gives "Rua", "A", "10",
    ''' while a leading separator such as ", Rua" yields an empty first element.
    ''' </summary>
    Private Function SplitWords(ByVal s As String) As String()
        Return Regex.Split(s, "\W+")
    End Function

    ''' <summary>
    ''' Rebuilds the txtuf list from Form1.estados. Any exception is swallowed, which can leave the
    ''' list empty or partly filled, since Items is cleared first.
    ''' </summary>
    Public Sub carrega_estados()
        Try

            Dim a As Integer
            Dim estado As String
            Dim data_dt11cidades As New DataTable
            ' Clear runs on the fresh table before the variable is pointed at Form1.estados, so
            ' the shared table is not emptied.
            data_dt11cidades.Clear()
            data_dt11cidades = Form1.estados

            Me.txtuf.Items.Clear()

            If data_dt11cidades.Rows.Count <> 0 Then
                For a = 0 To data_dt11cidades.Rows.Count - 1
                    ' Takes the second column of each row. A DBNull there fails the conversion to
                    ' String and stops the loop at that row.
                    estado = data_dt11cidades.Rows(a).Item(1)
                    Me.txtuf.Items.Add(estado)
                Next
                Me.txtuf.Enabled = True
            Else
                ' An empty table leaves a single placeholder item, which is also shown as the
                ' combo text.
                Me.txtuf.Items.Add("Nenhum Estado Encontrado")
                Me.txtuf.Text = Me.txtuf.Items(0).ToString
            End If
        Catch
        End Try
    End Sub
    Public Sub carrega_cidades()

    End Sub
End Class
