' Partial Windows Forms class for client registration: it fills the professional, state and city
' combo boxes from tables held on Form1, lists the installed video-capture drivers, and on load
' either shows the newest client or the client whose id equals status. Both load paths query the
' clientes table through clsban.Consulta and then hand the result to mostrar_dados or
' mostrar_dados2 through the shared VAR (and, for the second, linhastreta) fields. Load runs in a
' fixed order: the state list and the professional combo are filled and most capture and photo
' controls are hidden before the driver list is built and the client record is shown.
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Windows.Forms
Imports agsXMPP
Imports agsXMPP.protocol.client
Imports System.Drawing.Imaging
Imports System.Drawing.Text
Imports System.Drawing.Drawing2D

Partial Public Class cadastrocliente
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents on these control fields lets event handlers in the class attach to them with
    ''' Handles clauses.
    ''' </summary>
    Friend WithEvents btnvoltar As System.Windows.Forms.Button
#Disable Warning IDE1006 ' Naming Styles
    Friend WithEvents Cachedrelproduto7 As salao.Cachedrelproduto
#Enable Warning IDE1006 ' Naming Styles
    Friend WithEvents tempoimagem As System.Windows.Forms.PictureBox
    Friend WithEvents titulofoto As System.Windows.Forms.Label
    Friend WithEvents piccheck As System.Windows.Forms.PictureBox
    Friend WithEvents picaviso As System.Windows.Forms.PictureBox
    Friend WithEvents picaviso2 As System.Windows.Forms.PictureBox
#Disable Warning IDE1006 ' Naming Styles
    Friend WithEvents Cachedrelproduto8 As salao.Cachedrelproduto
#Enable Warning IDE1006 ' Naming Styles
    Friend WithEvents titulofoto2 As System.Windows.Forms.Label
#Disable Warning IDE1006 ' Naming Styles
    Friend WithEvents Cachedrelproduto9 As salao.Cachedrelproduto
    Friend WithEvents Cachedrelproduto10 As salao.Cachedrelproduto
#Enable Warning IDE1006 ' Naming Styles
    Friend WithEvents lblDevice As System.Windows.Forms.ListBox
    Friend WithEvents lstDispositivos As System.Windows.Forms.ListBox
#Disable Warning IDE1006 ' Naming Styles
    Friend WithEvents Cachedrelproduto11 As salao.Cachedrelproduto
#Enable Warning IDE1006 ' Naming Styles
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
#Disable Warning IDE1006 ' Naming Styles
    Friend WithEvents Cachedrelproduto12 As salao.Cachedrelproduto
    Friend WithEvents Cachedrelproduto13 As salao.Cachedrelproduto
#Enable Warning IDE1006 ' Naming Styles
    Friend WithEvents picfuncionario As System.Windows.Forms.PictureBox
#Disable Warning IDE1006 ' Naming Styles
    Friend WithEvents Cachedrelproduto14 As salao.Cachedrelproduto
#Enable Warning IDE1006 ' Naming Styles
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents titulo As System.Windows.Forms.PictureBox
#Disable Warning IDE1006 ' Naming Styles
    Friend WithEvents Cachedrelproduto15 As salao.Cachedrelproduto
    Friend WithEvents Cachedrelproduto16 As salao.Cachedrelproduto
    Friend WithEvents Cachedrelproduto17 As salao.Cachedrelproduto
    Friend WithEvents Cachedrelproduto18 As salao.Cachedrelproduto
#Enable Warning IDE1006 ' Naming Styles
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
#Disable Warning IDE1006 ' Naming Styles
    Friend WithEvents Cachedrelproduto19 As salao.Cachedrelproduto
#Enable Warning IDE1006 ' Naming Styles
    Friend WithEvents vaso3 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Both rating fields use the external Softclean.RatingControl type rather than a standard
    ''' Windows Forms control.
    ''' </summary>
    Friend WithEvents taltavel As Softclean.RatingControl
    Friend WithEvents txtresgata As System.Windows.Forms.TextBox
    Friend WithEvents estrelacapa As Softclean.RatingControl
#Disable Warning IDE1006 ' Naming Styles
    Friend WithEvents Cachedrelproduto20 As salao.Cachedrelproduto
#Enable Warning IDE1006 ' Naming Styles
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents coloca As System.Windows.Forms.TextBox
    Friend WithEvents txtpontos As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents data As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents txtnomefidelis As System.Windows.Forms.Label
#Disable Warning IDE1006 ' Naming Styles
    Friend WithEvents Cachedrelproduto21 As salao.Cachedrelproduto
#Enable Warning IDE1006 ' Naming Styles
    Friend WithEvents txtfinal As System.Windows.Forms.Label
    Friend WithEvents Cachedrelproduto22 As salao.Cachedrelproduto
    Friend WithEvents Cachedrelproduto23 As salao.Cachedrelproduto
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents vaso2 As System.Windows.Forms.PictureBox
    Friend WithEvents WebBrowser2 As System.Windows.Forms.WebBrowser
    Friend WithEvents WebBrowser3 As System.Windows.Forms.WebBrowser
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents labelfalta As System.Windows.Forms.Label
    Friend WithEvents labeldata As System.Windows.Forms.Label
    Friend WithEvents labelprofissional As System.Windows.Forms.Label
    Friend WithEvents labelservico As System.Windows.Forms.Label
    Friend WithEvents txtcidade As System.Windows.Forms.ComboBox
    Friend WithEvents txtestado As System.Windows.Forms.ComboBox
    Friend WithEvents txtcomple As System.Windows.Forms.TextBox
    Friend WithEvents ckaciona As System.Windows.Forms.CheckBox
    Friend WithEvents txtcnpj As System.Windows.Forms.MaskedTextBox

    ''' <summary>
    ''' Rebuilds the professional combo from Form1.profissionalgeral, always putting "Selecione" at
    ''' index 0 so that the first real entry is at index 1.
    ''' </summary>
    Public Sub carrega_combo()
        comboprofissional.Items.Clear()

        dt = Form1.profissionalgeral
        If dt.Rows.Count <> 0 Then
            Dim texto As String
            comboprofissional.Items.Add("Selecione")
            For i = 0 To dt.Rows.Count - 1
                ' Takes the second column of each row as the display text. For example, three rows
                ' give four items, with "Selecione" first.
                texto = dt.Rows(i).Item(1).ToString
                comboprofissional.Items.Add(texto)

            Next
            ' The combo is only re-enabled when rows exist. With no rows, its Enabled state stays
            ' as it was and it holds only the placeholder.
            comboprofissional.Enabled = True
            comboprofissional.Text = comboprofissional.Items(0).ToString
        Else
            comboprofissional.Items.Add("Selecione")
            comboprofissional.Text = comboprofissional.Items(0).ToString
        End If

    End Sub

    ''' <summary>
    ''' Handles the form's Load event. Controls are hidden and lists are filled before the client
    ''' data is read, so mostrar_dados and mostrar_dados2 run against a form that is already set up.
    ''' </summary>
    Public Sub cadastrocliente_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        carrega_estados()

        txtresgata.Text = ""

        xeque2.Visible = False
        picaviso.Visible = False
        picaviso2.Visible = False
        piccheck.Visible = False
        picfuncionario.Visible = False
        titulofoto.Visible = False
        tempoimagem.Visible = False
        btnvoltar.Visible = False
        vaso.Visible = False
        titulo.Visible = True
        titulofoto2.Visible = False
        capcap.Visible = True
        cboprofissional.Visible = True

        driver.Visible = False
        cam.Visible = False
        lstDispositivos.Visible = False
        lblDevice.Visible = False
        picCaptura.Visible = False

        btnIniciar.Visible = False
        btnSalvar.Visible = False
        btnsalvar2.Visible = False
        btnParar.Visible = False
        xeque1.Visible = False
        xeque2.Visible = False

        Config_ini()
        ' The combo is filled here and then hidden on the next line, so its items are ready for
        ' when it is shown later.
        carrega_combo()
        comboprofissional.Visible = False
        picfuncionario.Visible = False

        carregaDispositivos()

        ' When no driver is found, the list gets a single message item instead. From then on, a
        ' non-zero item count no longer means a capture device exists, and btnIniciar's Enabled
        ' state is what records that case.
        If lstDispositivos.Items.Count > 0 Then
            btnIniciar.Enabled = True
            lstDispositivos.SelectedIndex = 0
            btnIniciar.Enabled = True
        Else
            lstDispositivos.Items.Add("Não existe dispositivo de captura instalado.")
            btnIniciar.Enabled = False
        End If

        btnParar.Enabled = False
        btnSalvar.Enabled = False

        picCaptura.SizeMode = PictureBoxSizeMode.StretchImage

        txtid.Visible = False
        txtid.Enabled = False


        ' A status of 0 means no specific client was requested, so the newest client is loaded.
        ' Any other value is used as the id to look up.
        If status = 0 Then
            ' Ordering by id descending puts the highest id in row 0, and valorconsulta takes that
            ' id only when the table is not empty.
            dt = clsban.Consulta("select * from clientes order by id desc")
            ' mostrar_dados reads the client from VAR.
            VAR = dt

            If dt.Rows.Count <> 0 Then
                valorconsulta = CInt(dt.Rows(0).Item(0).ToString)
            End If

            mostrar_dados()
            TabPage3_Click(sender, e)
            txtnome.Focus()
        Else
            ' The status value is placed directly into the query text as the id to match.
            dt = clsban.Consulta("select * from clientes where id= '" & status & "' order by id ")
            ' mostrar_dados2 reads the client from VAR and linhastreta.
            VAR = dt
            ' Select() with no filter returns every row of the result as an array, so linhastreta
            ' holds the same rows as VAR.
            linhastreta = dt.Select()


            ' If no client has that id, the form's inputs are cleared through util.Limpar_tela
            ' instead of showing data.
            If dt.Rows.Count = 0 Then
                util.Limpar_tela(Me)

            Else
                mostrar_dados2()
            End If
        End If
    End Sub

    Public Sub carrega_estados()

        Dim dt As New DataTable
        ' The new table is replaced on the next line by the reference to Form1.estados, so the
        ' local table only serves as a name for that shared table.
        dt.Clear()
        dt = Form1.estados


        txtestado.Items.Clear()
        txtestado.Items.Add("Todos")

        ' Unlike the city loader, this does not set the combo's Text, so the current selection is
        ' left to the caller.
        If dt.Rows.Count <> 0 Then

            Dim texto As String

            For i = 0 To dt.Rows.Count - 1
                texto = dt.Rows(i).Item(1)
                txtestado.Items.Add(texto)

            Next
            txtestado.Enabled = True
        Else
        End If

    End Sub

    Public Sub carrega_cidades()

        Dim dt As New DataTable
        dt.Clear()
        dt = Form1.cidades


        txtcidade.Items.Clear()
        txtcidade.Items.Add("Todos")

        If dt.Rows.Count <> 0 Then

            Dim texto As String

            For i = 0 To dt.Rows.Count - 1
                texto = dt.Rows(i).Item(3)
                txtcidade.Items.Add(texto)

            Next
            txtcidade.Enabled = True
            txtcidade.Text = txtcidade.Items(0).ToString
        Else
            txtcidade.Text = txtcidade.Items(0).ToString
        End If

    End Sub


    ''' <summary>
    ''' Asks the Video for Windows capGetDriverDescriptionA API for each driver index in turn and
    ''' adds the description of every index that answers.
    ''' </summary>
    Private Sub carregaDispositivos()
        ' Carrega a ListBox com os dispositivos instalados.
        Dim Device, DeviceVersion As String
        Dim i As Integer
        Dim lResponse As Boolean
        Dim driver As Boolean

        ' Limpa a ListBox para evitar que fique repetindo a lista de dispositivos
        lstDispositivos.Items.Clear()

        ' The strings are filled with 100 spaces so that the API has a buffer to write into. The
        ' same length, 100, is passed as each buffer's size.
        Device = Space(100)
        DeviceVersion = Space(100)

        i = 0
        ' The loop stops at the first index the API rejects. For example, drivers at indexes 0 and
        ' 1 add two entries and the loop ends when i is 2.
        Do
            ' Procura por drivers videocapture.
            lResponse = capGetDriverDescriptionA(i, Device, 100, DeviceVersion, 100)
            driver = lResponse
            If driver Then lstDispositivos.Items.Add(Device)
            i = i + 1
        Loop While lResponse
    End Sub


End Class
