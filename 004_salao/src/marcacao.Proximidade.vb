' Finds the active professional nearest to an address. Their stored coordinates become the origins
' of one Google Distance Matrix request, with the address as destination. The XML reply is read
' back into distance and duration lists, which are paired with the professional rows by position.
' The id of the row with the smallest distance is returned; any failure, or a reply with no
' values, yields 1000000000.
Partial Public Class marcacao
    Inherits System.Windows.Forms.Form

    Private Function checar_proximidade(ByVal endereco)
        Dim bairro, enderecovar
        Dim enderecocompleto As String
        Try

            Dim query = "http://maps.googleapis.com/maps/api/distancematrix/xml?origins="
            Dim consultalocalizacao = "select idfuncionario,nome,latitude,longitude from profissional where latitude <> '' and longitude <> '' and ativo='True'"
            Dim dtlocalizacao = banco.Consulta(consultalocalizacao)
            For i = 0 To dtlocalizacao.Rows.Count - 1
                Dim idprofiproximidade = dtlocalizacao.Rows(i).Item(0)
                Dim nomeprofiproximidade = dtlocalizacao.Rows(i).Item(1)
                Dim localizacaoprofi2 = dtlocalizacao.Rows(i).Item(2)
                Dim localizacaoprofi3 = dtlocalizacao.Rows(i).Item(3)


                If Not IsDBNull(localizacaoprofi2) And Not IsDBNull(localizacaoprofi3) Then
                    ' Each origin ends with a pipe, so two professionals give "a,b|c,d|"; bairro
                    ' accumulates the list and enderecovar keeps the latest full copy.
                    bairro = bairro + localizacaoprofi2 & "," & localizacaoprofi3 & "|"
                    enderecovar = bairro

                End If

            Next

            enderecocompleto = query & enderecovar & "&destinations=" & endereco & "&mode=CAR&language=PT&sensor=false"
            Dim xml As String
            Dim client As New System.Net.WebClient
            client.Encoding = System.Text.Encoding.UTF8
            xml = client.DownloadString(enderecocompleto)
            Dim reader As New System.Xml.XmlTextReader(enderecocompleto)

            Dim counter As Integer = 0
            Dim dt As New System.Data.DataTable

            Dim distances As New Stack
            Dim durations As New Stack
            dt.Columns.Add("id", GetType(Integer))
            dt.Columns.Add("nome", GetType(String))
            dt.Columns.Add("latitude", GetType(String))
            dt.Columns.Add("longitude", GetType(Date))
            dt.Columns.Add("duracao", GetType(String))
            dt.Columns.Add("distancia", GetType(Date))
            While reader.Read()
                If reader.NodeType = System.Xml.XmlNodeType.Element AndAlso reader.Name = "value" Then
                    ' Value elements alternate between the two stacks: values 1200, 300, 800, 200
                    ' give distances 1200, 800 and durations 300, 200.
                    If counter Mod 2 = 0 Then
                        distances.Push(reader.ReadElementString())
                    Else
                        durations.Push(reader.ReadElementString())
                    End If
                    counter = counter + 1
                Else
                    reader.Read()
                End If
            End While

            Dim distArray As Array = distances.ToArray()
            Dim durArray As Array = durations.ToArray()

            ' Stack.ToArray lists the last push first, so reversing restores reply order:
            ' distances pushed as 1200 then 800 come out as 800, 1200 and end as 1200, 800,
            ' matching professional rows 0 and 1.
            Array.Reverse(distArray)
            Array.Reverse(durArray)


            'load them up into a datatable
            Dim dt1 As New System.Data.DataTable
            dt1.Columns.Add("id", GetType(Integer))
            dt1.Columns.Add("nome", GetType(String))
            dt1.Columns.Add("latitude", GetType(String))
            dt1.Columns.Add("longitude", GetType(String))
            dt1.Columns.Add("distancia", GetType(Integer))
            dt1.Columns.Add("duracao", GetType(Integer))
            Dim menor As Integer = 9000000

            If distArray.Length > 0 Then
                Dim duracao As Integer
                For i = 0 To dtlocalizacao.Rows.Count - 1 ' Add data to DataTable dt1.

                    duracao = distArray(i)
                    ' Distances above the starting 9000000 never lower menor; if all are that
                    ' large, the Select below finds no row and the catch returns the sentinel.
                    If duracao < menor Then
                        menor = duracao
                    End If
                    dt1.Rows.Add(dtlocalizacao.Rows(i).Item(0), dtlocalizacao.Rows(i).Item(1), dtlocalizacao.Rows(i).Item(2), dtlocalizacao.Rows(i).Item(3), distArray(i), durArray(i))
                Next

                ' With tied minimums the first matching row wins; in the example above, 800 picks
                ' professional row 1.
                Dim rowsArry() As DataRow = dt1.Select("distancia=" & menor & "")
                nomeprofiproximidade = rowsArry(0).Item(1)
                Return rowsArry(0).Item(0)

            Else
                Return 1000000000
            End If
        Catch
            Return 1000000000
        End Try
    End Function
End Class
