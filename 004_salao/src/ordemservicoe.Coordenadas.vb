Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Xml
Partial Public Class ordemservicoe
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Geocodes the service address, saves the coordinates to the agenda, and brings this form to
    ''' the front. buscarcoordenadas joins the address, city and state fields into a Google
    ''' Geocoding API XML request. It writes the first location found to the agenda row of the
    ''' warranty return or the booking. When no location is found, it warns the user instead of
    ''' updating. Abrir raises and activates the form, turning a minimized window into a maximized
    ''' one.
    ''' </summary>
    Public Shared xml As New Xml.XmlDocument

    Private Function buscarcoordenadas()

        Dim lat, lng, lt, lg As String
        Dim E, CID, U As String
        E = String.Empty
        CID = String.Empty
        U = String.Empty
        Dim line As String

        Dim en As String = String.Empty
        Dim sbendereco As New Text.StringBuilder

        E = txtendereco.Text
        CID = txtcidade.Text
        U = txtuf.Text

        ' Each non-empty part is URL-escaped and followed by ",+", e.g. "Rua A 1", "Lins", "SP"
        ' gives "Rua%20A%201,+Lins,+SP,+".
        If Not E = String.Empty Then
            en = Uri.EscapeDataString(E)
            sbendereco.Append(en & ",+")
        End If
        If Not CID = String.Empty Then
            E = Uri.EscapeDataString(CID)
            sbendereco.Append(E & ",+")
        End If
        If Not U = String.Empty Then
            E = Uri.EscapeDataString(U)
            sbendereco.Append(E & ",+")
        End If
        If Not lat = String.Empty Then
            lng = lat
            sbendereco.Append(lng)
        End If

        Dim end1 As String
        end1 = sbendereco.ToString

        Dim apikey As String = Form1.chavegooglemaps

        Dim URL As String = "https://maps.googleapis.com/maps/api/geocode/xml?address=" & end1 & "&key=" & apikey

        Dim document = New XmlDocument()
        ' A failed request is ignored: the empty document yields no nodes, so latitude stays
        ' Nothing, which VB treats as equal to "", and the warning below is shown.
        Try
            document.Load(URL)
        Catch
        End Try
        Dim nodes = document.SelectNodes("/GeocodeResponse/result/geometry/location")
        Dim latitude As String
        Dim longitude As String

        ' Only the first result is used; its first two children are lat and lng.
        For Each node As XmlNode In nodes
            latitude = node.ChildNodes.Item(0).InnerText
            longitude = node.ChildNodes.Item(1).InnerText
            Exit For
        Next

        Dim idcoordenadas As String
        If origem = "retgarantia" Then
            idcoordenadas = idretgarantia.Text
        Else
            idcoordenadas = idagenda.Text
        End If
        sqlstring = "update agenda set latitude=@latitude,longitude=@longitude where idagenda=@idagenda"

        If Not latitude = "" Then MySql.Data.MySqlClient.MySqlHelper.ExecuteNonQuery(banco.conexao, sqlstring, New MySql.Data.MySqlClient.MySqlParameter("@latitude", latitude), New MySql.Data.MySqlClient.MySqlParameter("@longitude", longitude), New MySql.Data.MySqlClient.MySqlParameter("@idagenda", idcoordenadas))

        If latitude = "" Then
            MessageBox.Show("Não foi possivel Geolocalizar. Verifique o endereço e tente novamente.")
            ' The added space makes the address differ from txtenderecoclone, so the next agenda
            ' or consultaos save counts it as changed and geocodes again.
            txtendereco.Text = txtendereco.Text & " "
        End If


    End Function


    Public Sub Abrir()

        If Me.WindowState = FormWindowState.Maximized Then
            Me.WindowState = FormWindowState.Maximized
            Me.BringToFront()
            Me.Activate()
        End If

        If Me.WindowState = FormWindowState.Normal Then
            Me.WindowState = FormWindowState.Normal
            Me.BringToFront()
            Me.Activate()
        End If
        If Me.WindowState = FormWindowState.Minimized Then
            Me.WindowState = FormWindowState.Maximized
            Me.BringToFront()
            Me.Activate()
        End If

    End Sub



End Class
