' Fills part of the form for the record whose key is in txtidpcm.Text when the first or second
' page of tabpcm is clicked, and runs three loaders each time tabpcm becomes visible. The click
' handler works in a fixed order. It writes the current year into Label5 to Label16, loads an
' image blob from the qrcod table into PictureBox2, fills twelve slots from controlepmoc rows
' joined to profissional, and then fills up to eighteen slots from ocorrenciapmoc rows. Every
' query is keyed on txtidpcm.Text, so that text must be set before the tab is clicked. A slot is
' only written when a matching row reaches it, so slots with no row keep what an earlier click put
' there.
Imports System.Security.Cryptography
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.IO
Imports MySql.Data.MySqlClient
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports CrystalDecisions.ReportSource
Imports Zen.Barcode
Imports System.ServiceModel.Description

Partial Public Class pcmbase
    Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' Runs on every click of tabpcm but does its work only for pages 0 and 1. It opens one
  ''' connection of its own and also calls banco.Consulta twice, so each click costs three database
  ''' round trips.
  ''' </summary>
  Private Sub tabpcm_Click(sender As Object, e As EventArgs) Handles tabpcm.Click
        ' Pages 2 and above skip the whole handler, so none of the slots below change while those
        ' pages are selected.
        If tabpcm.SelectedIndex = 1 Or tabpcm.SelectedIndex = 0 Then
            ' The year comes from the local clock at the moment of the click, not from any stored
            ' row.
            Dim data As DateTime = DateTime.Now
            Dim ano As Integer = data.Year

            ' The same year goes into twelve controls, one per slot filled by the controlepmoc
            ' pass below.
            Label5.Text = ano
            Label6.Text = ano
            Label7.Text = ano
            Label8.Text = ano
            Label9.Text = ano
            Label10.Text = ano
            Label11.Text = ano
            Label12.Text = ano
            Label13.Text = ano
            Label14.Text = ano
            Label15.Text = ano
            Label16.Text = ano

            'CARREGAMENTO DO QRCOD
            Dim conexao2 As New MySqlConnection(banco.conexao)
            ' Unlike the two later queries, this one passes the key as a bound parameter, so no
            ' escaping or quoting is needed here.
            Dim cmd As New MySqlCommand("select qrcod from qrcod where idcpm=@idcpm", conexao2)
            cmd.Parameters.AddWithValue("@idcpm", txtidpcm.Text)
            conexao2.Open()
            Dim reader As MySqlDataReader
            ' The reader keeps conexao2 busy until it is closed, which is why reader.Close comes
            ' before conexao2.Close further down.
            reader = cmd.ExecuteReader
            Dim barcode As Image = Nothing
            ' Every matching row overwrites PictureBox2, so with several qrcod rows for one key
            ' the last row read is the one shown. With no rows PictureBox2 keeps its previous
            ' image and visibility.
            While reader.Read = True
                ' The direct assignment to Byte() requires the column to hold binary data. A NULL
                ' qrcod value is DBNull and cannot be converted, so it throws here.
                Dim gt As Byte() = reader("qrcod")
                Dim m As New MemoryStream(gt)
                ' Image.FromStream needs its stream to stay readable for as long as the image is
                ' in use, so m is left open and is not wrapped in Using.
                PictureBox2.Image = Image.FromStream(m)
                ' Zoom scales the image to fit PictureBox2 and keeps its aspect ratio.
                PictureBox2.SizeMode = PictureBoxSizeMode.Zoom
                PictureBox2.Show()

            End While
            reader.Close()
            conexao2.Close()
            ' The comma join with the idfuncionario condition acts as an inner join, so a
            ' controlepmoc row with no matching profissional row is dropped. The result columns
            ' are idcontrole (0), idcpm (1), realizada (2), tecnico (3), assinatura (4) and
            ' idtecnico (5). Sorting realizada ascending means that when two rows map to the same
            ' slot, the later one in that order is written last and wins. The key is escaped and
            ' placed inside single quotes before being concatenated.
            Dim dt As DataTable = banco.Consulta("select controlepmoc.idcontrole,controlepmoc.idcpm,controlepmoc.realizada,controlepmoc.tecnico,profissional.assinatura,controlepmoc.idtecnico from controlepmoc,profissional where idcpm ='" & MySqlHelper.EscapeString(txtidpcm.Text) & "' and profissional.idfuncionario=controlepmoc.idtecnico order by realizada asc")
            Dim a = dt.Rows.Count
            Dim b As Integer = 0
            ' With no rows the twelve slots are neither filled nor cleared, so values from a
            ' previous record stay on screen.
            If dt.Rows.Count <> 0 Then
                ' The whole slot pass depends on column 2 of row i being non-null. When it is
                ' DBNull, no slot is touched for any row.
                If Not IsDBNull(dt.Rows(i)(2)) Then
                    Dim c As Integer
                    ' Each row is placed by its own realizada value, not by its position, so the
                    ' row order only matters when two rows land in the same slot.
                    For c = 0 To dt.Rows.Count - 1
                        Dim vri As String
                        Dim c1 As String
                        Dim c2 As String
                        vri = dt.Rows(c)(2).ToString
                        ' realizada is split on "/" and the second piece picks the slot. A value
                        ' with no "/" has no vera(1) and throws an IndexOutOfRangeException on the
                        ' next line.
                        Dim vera() As String = vri.Split("/")
                        ' The string piece is converted to a number through late binding before 1
                        ' is subtracted. For example, a second piece of "03" gives resto = 2,
                        ' which selects r3, t3 and p3. Values 1 to 12 give resto 0 to 11. Any
                        ' other value matches none of the twelve blocks below, and the row is
                        ' skipped.
                        Dim resto = vera(1) - 1
                        ' resto 0 maps to slot 1 (r1, t1, p1). Each following block repeats this
                        ' pattern with the slot number one higher than resto.
                        If resto = 0 Then
                            ' pm is only assigned when assinatura is not null. Otherwise it stays
                            ' unassigned, and the image step below is skipped.
                            Dim pm As Byte()
                            c1 = dt.Rows(c)(2).ToString
                            c2 = dt.Rows(c)(3).ToString
                            ' Column 4 is profissional.assinatura, taken from the joined
                            ' profissional row. The direct assignment to Byte() expects binary
                            ' data.
                            If Not IsDBNull(dt.Rows(c)(4)) Then
                                pm = dt.Rows(c)(4)
                            Else
                            End If

                            ' An empty realizada text clears the slot instead of filling it.
                            ' Because realizada was already split above, an empty value would in
                            ' practice fail earlier, on vera(1).
                            If c1 <> "" Then
                                ' r1 gets the realizada text unchanged and t1 gets the tecnico
                                ' text from column 3.
                                r1.Text = c1
                                t1.Text = c2
                                ' When pm holds nothing, p1 keeps whatever image it already had,
                                ' so a slot can show text from one row beside an image from an
                                ' earlier one.
                                If pm Is Nothing Then
                                Else
                                    ' As with PictureBox2, the stream stays open because the image
                                    ' reads from it lazily.
                                    Dim m As New MemoryStream(pm)
                                    p1.Image = Image.FromStream(m)
                                End If
                            Else
                                r1.Text = ""
                                t1.Text = ""
                                p1.Image = Nothing
                            End If
                        End If
                        ' resto 1 maps to slot 2. The body matches the slot 1 block, with every
                        ' control name moved up by one.
                        If resto = 1 Then
                            Dim pm As Byte()
                            c1 = dt.Rows(c)(2).ToString
                            c2 = dt.Rows(c)(3).ToString
                            If Not IsDBNull(dt.Rows(c)(4)) Then
                                pm = dt.Rows(c)(4)
                            Else
                            End If

                            If c1 <> "" Then
                                r2.Text = c1
                                t2.Text = c2
                                If pm Is Nothing Then
                                Else
                                    Dim m As New MemoryStream(pm)
                                    p2.Image = Image.FromStream(m)
                                End If
                            Else
                                r2.Text = ""
                                t2.Text = ""
                                p2.Image = Nothing

                            End If
                        End If
                        ' resto 2 maps to slot 3.
                        If resto = 2 Then
                            Dim pm As Byte()
                            c1 = dt.Rows(c)(2).ToString
                            c2 = dt.Rows(c)(3).ToString
                            If Not IsDBNull(dt.Rows(c)(4)) Then
                                pm = dt.Rows(c)(4)
                            Else
                            End If

                            If c1 <> "" Then
                                r3.Text = c1
                                t3.Text = c2
                                If pm Is Nothing Then
                                Else
                                    Dim m As New MemoryStream(pm)
                                    p3.Image = Image.FromStream(m)
                                End If
                            Else
                                r3.Text = t3.Text = ""
                                p3.Image = Nothing
                            End If
                        End If
                        ' resto 3 maps to slot 4. Slots 5 to 12 follow below for resto 4 to 11.
                        If resto = 3 Then
                            Dim pm As Byte()
                            c1 = dt.Rows(c)(2).ToString
                            c2 = dt.Rows(c)(3).ToString
                            If Not IsDBNull(dt.Rows(c)(4)) Then
                                pm = dt.Rows(c)(4)
                            Else
                            End If

                            If c1 <> "" Then
                                r4.Text = c1
                                t4.Text = c2
                                If pm Is Nothing Then
                                Else
                                    Dim m As New MemoryStream(pm)
                                    p4.Image = Image.FromStream(m)
                                End If
                            Else
                                r4.Text = ""
                                t4.Text = ""
                                p4.Image = Nothing
                            End If
                        End If
                        If resto = 4 Then
                            Dim pm As Byte()
                            c1 = dt.Rows(c)(2).ToString
                            c2 = dt.Rows(c)(3).ToString
                            If Not IsDBNull(dt.Rows(c)(4)) Then
                                pm = dt.Rows(c)(4)
                            Else
                            End If

                            If c1 <> "" Then
                                r5.Text = c1
                                t5.Text = c2
                                If pm Is Nothing Then
                                Else
                                    Dim m As New MemoryStream(pm)
                                    p5.Image = Image.FromStream(m)
                                End If
                            Else
                                r5.Text = ""
                                t5.Text = ""
                                p5.Image = Nothing
                            End If
                        End If
                        ' resto 5 maps to slot 6, the midpoint of the twelve slots.
                        If resto = 5 Then
                            Dim pm As Byte()
                            c1 = dt.Rows(c)(2).ToString
                            c2 = dt.Rows(c)(3).ToString
                            If Not IsDBNull(dt.Rows(c)(4)) Then
                                pm = dt.Rows(c)(4)
                            Else
                            End If

                            If c1 <> "" Then
                                r6.Text = c1
                                t6.Text = c2
                                If pm Is Nothing Then
                                Else
                                    Dim m As New MemoryStream(pm)
                                    p6.Image = Image.FromStream(m)
                                End If
                            Else
                                r6.Text = ""
                                t6.Text = ""
                                p6.Image = Nothing
                            End If
                        End If
                        If resto = 6 Then
                            Dim pm As Byte()
                            c1 = dt.Rows(c)(2).ToString
                            c2 = dt.Rows(c)(3).ToString
                            If Not IsDBNull(dt.Rows(c)(4)) Then
                                pm = dt.Rows(c)(4)
                            Else
                            End If

                            If c1 <> "" Then
                                r7.Text = c1
                                t7.Text = c2
                                If pm Is Nothing Then
                                Else
                                    Dim m As New MemoryStream(pm)
                                    p7.Image = Image.FromStream(m)
                                End If
                            Else
                                r7.Text = ""
                                t7.Text = ""
                                p7.Image = Nothing
                            End If
                        End If
                        If resto = 7 Then
                            Dim pm As Byte()
                            c1 = dt.Rows(c)(2).ToString
                            c2 = dt.Rows(c)(3).ToString
                            If Not IsDBNull(dt.Rows(c)(4)) Then
                                pm = dt.Rows(c)(4)
                            Else
                            End If

                            If c1 <> "" Then
                                r8.Text = c1
                                t8.Text = c2
                                If pm Is Nothing Then
                                Else
                                    Dim m As New MemoryStream(pm)
                                    p8.Image = Image.FromStream(m)
                                End If
                            Else
                                r8.Text = ""
                                t8.Text = ""
                                p8.Image = Nothing
                            End If
                        End If
                        ' resto 8 maps to slot 9.
                        If resto = 8 Then
                            Dim pm As Byte()
                            c1 = dt.Rows(c)(2).ToString
                            c2 = dt.Rows(c)(3).ToString
                            If Not IsDBNull(dt.Rows(c)(4)) Then
                                pm = dt.Rows(c)(4)
                            Else
                            End If

                            If c1 <> "" Then
                                r9.Text = c1
                                t9.Text = c2
                                If pm Is Nothing Then
                                Else
                                    Dim m As New MemoryStream(pm)
                                    p9.Image = Image.FromStream(m)
                                End If
                            Else
                                r9.Text = ""
                                t9.Text = ""
                                p9.Image = Nothing
                            End If
                        End If
                        If resto = 9 Then
                            Dim pm As Byte()
                            c1 = dt.Rows(c)(2).ToString
                            c2 = dt.Rows(c)(3).ToString
                            If Not IsDBNull(dt.Rows(c)(4)) Then
                                pm = dt.Rows(c)(4)
                            Else
                            End If

                            If c1 <> "" Then
                                r10.Text = c1
                                t10.Text = c2
                                If pm Is Nothing Then
                                Else
                                    Dim m As New MemoryStream(pm)
                                    p10.Image = Image.FromStream(m)
                                End If
                            Else
                                r10.Text = ""
                                t10.Text = ""
                                p10.Image = Nothing
                            End If
                        End If
                        If resto = 10 Then
                            Dim pm As Byte()
                            c1 = dt.Rows(c)(2).ToString
                            c2 = dt.Rows(c)(3).ToString
                            If Not IsDBNull(dt.Rows(c)(4)) Then
                                pm = dt.Rows(c)(4)
                            Else
                            End If

                            If c1 <> "" Then
                                r11.Text = c1
                                t11.Text = c2
                                If pm Is Nothing Then
                                Else
                                    Dim m As New MemoryStream(pm)
                                    p11.Image = Image.FromStream(m)
                                End If
                            Else
                                r11.Text = ""
                                t11.Text = ""
                                p11.Image = Nothing
                            End If
                        End If
                        ' resto 11 maps to slot 12, the last block. A second piece above 12 gives
                        ' resto 12 or more, and that row is placed nowhere.
                        If resto = 11 Then
                            Dim pm As Byte()
                            c1 = dt.Rows(c)(2).ToString
                            c2 = dt.Rows(c)(3).ToString
                            If Not IsDBNull(dt.Rows(c)(4)) Then
                                pm = dt.Rows(c)(4)
                            Else
                            End If

                            If c1 <> "" Then
                                r12.Text = c1
                                t12.Text = c2
                                If pm Is Nothing Then
                                Else
                                    Dim m As New MemoryStream(pm)
                                    p12.Image = Image.FromStream(m)
                                End If
                            Else
                                r12.Text = ""
                                t12.Text = c2
                                p12.Image = Nothing
                            End If
                        End If
                    Next
                Else

                End If


            End If

            ' The query reuses dt, replacing the controlepmoc rows. Column 0 is read as the
            ' occurrence id, column 2 as its date and column 3 as its description, which depends
            ' on the table's column order because the query selects *. Sorting data descending
            ' puts the newest occurrence in slot 1.
            dt = banco.Consulta("select * from ocorrenciapmoc where idcpm ='" & MySqlHelper.EscapeString(txtidpcm.Text) & "' order by data desc")
            a = dt.Rows.Count
            b = 0
            ' nu is reset before the pass. Each slot block then raises it to that slot's number,
            ' so after the loop it equals the number of rows placed, at most 18. With zero rows it
            ' stays 0.
            nu = 0
            If dt.Rows.Count <> 0 Then
                Dim c As Integer
                ' Placement here is by row position, unlike the previous pass. Row c goes to slot
                ' c + 1, and rows from position 18 onward match no block and are left out.
                For c = 0 To dt.Rows.Count - 1
                    ' Each slot reads two string locals, its date and its description, plus one
                    ' idoc local for its id. They are declared inside the loop body and only read
                    ' in the block that assigns them.
                    Dim dt1, dt2, dt3, dt4, dt5, dt6, dt7, dt8, dt9, dt10 As String
                    Dim dt11, dt12, dt13, dt14, dt15, dt16, dt17, dt18, dt19, dt20 As String
                    Dim dt21, dt22, dt23, dt24, dt25, dt26, dt27, dt28, dt29, dt30 As String
                    Dim dt31, dt32, dt33, dt34, dt35, dt36 As String
                    Dim idoc1, idoc2, idoc3, idoc4, idoc5, idoc6, idoc7, idoc8, idoc9, idoc10 As String
                    Dim idoc11, idoc12, idoc13, idoc14, idoc15, idoc16, idoc17, idoc18, idoc19 As String
                    ' Row 0, the newest occurrence, fills data1, desc1 and id1.
                    If c = 0 Then
                        idoc1 = dt.Rows(c)(0).ToString
                        dt1 = dt.Rows(c)(2).ToString
                        dt2 = dt.Rows(c)(3).ToString
                        ' An empty date blanks all three controls of the slot, including its id,
                        ' even when the row has an id and a description.
                        If dt1 <> "" Then
                            data1.Text = dt1
                            desc1.Text = dt2
                            id1.Text = idoc1
                        Else
                            data1.Text = ""
                            desc1.Text = ""
                            id1.Text = ""
                        End If
                        ' Setting nu to 1 here records that the first slot was reached.
                        nu = 1
                    End If
                    ' Row 1 fills slot 2. Each later block moves both the row index and the slot
                    ' number up by one.
                    If c = 1 Then
                        idoc2 = dt.Rows(c)(0).ToString
                        dt3 = dt.Rows(c)(2).ToString
                        dt4 = dt.Rows(c)(3).ToString
                        If dt3 <> "" Then
                            data2.Text = dt3
                            desc2.Text = dt4
                            id2.Text = idoc2
                        Else
                            data2.Text = ""
                            desc2.Text = ""
                            id2.Text = ""
                        End If
                        nu = 2
                    End If
                    If c = 2 Then
                        idoc3 = dt.Rows(c)(0).ToString
                        dt5 = dt.Rows(c)(2).ToString
                        dt6 = dt.Rows(c)(3).ToString
                        If dt5 <> "" Then
                            data3.Text = dt5
                            desc3.Text = dt6
                            id3.Text = idoc3
                        Else
                            data3.Text = ""
                            desc3.Text = ""
                            id3.Text = ""
                        End If
                        nu = 3
                    End If
                    If c = 3 Then
                        idoc4 = dt.Rows(c)(0).ToString
                        dt7 = dt.Rows(c)(2).ToString
                        dt8 = dt.Rows(c)(3).ToString
                        If dt7 <> "" Then
                            data4.Text = dt7
                            desc4.Text = dt8
                            id4.Text = idoc4
                        Else
                            data4.Text = ""
                            desc4.Text = ""
                            id4.Text = ""
                        End If
                        nu = 4
                    End If
                    If c = 4 Then
                        idoc5 = dt.Rows(c)(0).ToString
                        dt9 = dt.Rows(c)(2).ToString
                        dt10 = dt.Rows(c)(3).ToString
                        If dt9 <> "" Then
                            data5.Text = dt9
                            desc5.Text = dt10
                            id5.Text = idoc5
                        Else
                            data5.Text = ""
                            desc5.Text = ""
                            id5.Text = ""
                        End If
                        nu = 5
                    End If
                    If c = 5 Then
                        idoc6 = dt.Rows(c)(0).ToString
                        dt11 = dt.Rows(c)(2).ToString
                        dt12 = dt.Rows(c)(3).ToString
                        If dt11 <> "" Then
                            data6.Text = dt11
                            desc6.Text = dt12
                            id6.Text = idoc6
                        Else
                            data6.Text = ""
                            desc6.Text = ""
                            id6.Text = ""
                        End If
                        nu = 6
                    End If
                    If c = 6 Then
                        idoc7 = dt.Rows(c)(0).ToString
                        dt13 = dt.Rows(c)(2).ToString
                        dt14 = dt.Rows(c)(3).ToString
                        If dt13 <> "" Then
                            data7.Text = dt13
                            desc7.Text = dt14
                            id7.Text = idoc7
                        Else
                            data7.Text = ""
                            desc7.Text = ""
                            id7.Text = ""
                        End If
                        nu = 7
                    End If
                    ' Row 7 fills slot 8. The block that follows tests the same c = 7 and writes
                    ' the same controls from the same row again, then sets nu to 8.
                    If c = 7 Then
                        idoc8 = dt.Rows(c)(0).ToString
                        dt15 = dt.Rows(c)(2).ToString
                        dt16 = dt.Rows(c)(3).ToString
                        If dt15 <> "" Then
                            data8.Text = dt15
                            desc8.Text = dt16
                            id8.Text = idoc8
                        Else
                            data8.Text = ""
                            desc8.Text = ""
                            id8.Text = ""
                        End If
                    End If
                    If c = 7 Then
                        idoc9 = dt.Rows(c)(0).ToString
                        dt15 = dt.Rows(c)(2).ToString
                        dt16 = dt.Rows(c)(3).ToString
                        If dt15 <> "" Then
                            data8.Text = dt15
                            desc8.Text = dt16
                            id8.Text = idoc9
                        Else
                            data8.Text = ""
                            desc8.Text = ""
                            id8.Text = ""
                        End If
                        nu = 8
                    End If
                    ' From this slot on, the idoc local numbers run one ahead of the slot numbers,
                    ' so idoc10 feeds id9. Only the control names decide where values appear.
                    If c = 8 Then
                        idoc10 = dt.Rows(c)(0).ToString
                        dt17 = dt.Rows(c)(2).ToString
                        dt18 = dt.Rows(c)(3).ToString
                        If dt17 <> "" Then
                            data9.Text = dt17
                            desc9.Text = dt18
                            id9.Text = idoc10
                        Else
                            data9.Text = ""
                            desc9.Text = ""
                            id9.Text = ""
                        End If
                        nu = 9
                    End If
                    If c = 9 Then
                        idoc11 = dt.Rows(c)(0).ToString
                        dt19 = dt.Rows(c)(2).ToString
                        dt20 = dt.Rows(c)(3).ToString
                        If dt19 <> "" Then
                            data10.Text = dt19
                            desc10.Text = dt20
                            id10.Text = idoc11
                        Else
                            data10.Text = ""
                            desc10.Text = ""
                            id10.Text = ""
                        End If
                        nu = 10
                    End If
                    If c = 10 Then
                        idoc12 = dt.Rows(c)(0).ToString
                        dt21 = dt.Rows(c)(2).ToString
                        dt22 = dt.Rows(c)(3).ToString
                        If dt21 <> "" Then
                            data11.Text = dt21
                            desc11.Text = dt22
                            id11.Text = idoc12
                        Else
                            data11.Text = ""
                            desc11.Text = ""
                            id11.Text = ""
                        End If
                        nu = 11
                    End If
                    If c = 11 Then
                        idoc13 = dt.Rows(c)(0).ToString
                        dt23 = dt.Rows(c)(2).ToString
                        dt24 = dt.Rows(c)(3).ToString
                        If dt23 <> "" Then
                            data12.Text = dt23
                            desc12.Text = dt24
                            id12.Text = idoc13
                        Else
                            data12.Text = ""
                            desc12.Text = ""
                            id12.Text = ""
                        End If
                        nu = 12
                    End If
                    ' Row 12 fills slot 13.
                    If c = 12 Then
                        idoc14 = dt.Rows(c)(0).ToString
                        dt25 = dt.Rows(c)(2).ToString
                        dt26 = dt.Rows(c)(3).ToString
                        If dt25 <> "" Then
                            data13.Text = dt25
                            desc13.Text = dt26
                            id13.Text = idoc14
                        Else
                            data13.Text = ""
                            desc13.Text = ""
                            id13.Text = ""
                        End If
                        nu = 13
                    End If
                    If c = 13 Then
                        idoc15 = dt.Rows(c)(0).ToString
                        dt27 = dt.Rows(c)(2).ToString
                        dt28 = dt.Rows(c)(3).ToString
                        If dt27 <> "" Then
                            data14.Text = dt27
                            desc14.Text = dt28
                            id14.Text = idoc15
                        Else
                            data14.Text = ""
                            desc14.Text = ""
                            id14.Text = ""
                        End If
                        nu = 14
                    End If
                    If c = 14 Then
                        idoc16 = dt.Rows(c)(0).ToString
                        dt29 = dt.Rows(c)(2).ToString
                        dt30 = dt.Rows(c)(3).ToString
                        If dt29 <> "" Then
                            data15.Text = dt29
                            desc15.Text = dt30
                            id15.Text = idoc16
                        Else
                            data15.Text = ""
                            desc15.Text = ""
                            id15.Text = ""
                        End If
                        nu = 15
                    End If
                    If c = 15 Then
                        idoc17 = dt.Rows(c)(0).ToString
                        dt31 = dt.Rows(c)(2).ToString
                        dt32 = dt.Rows(c)(3).ToString
                        If dt31 <> "" Then
                            data16.Text = dt31
                            desc16.Text = dt32
                            id16.Text = idoc17
                        Else
                            data16.Text = ""
                            desc16.Text = ""
                            id16.Text = ""
                        End If
                        nu = 16
                    End If
                    If c = 16 Then
                        idoc18 = dt.Rows(c)(0).ToString
                        dt33 = dt.Rows(c)(2).ToString
                        dt34 = dt.Rows(c)(3).ToString
                        If dt33 <> "" Then
                            data17.Text = dt33
                            desc17.Text = dt34
                            id17.Text = idoc18
                        Else
                            data17.Text = ""
                            desc17.Text = ""
                            id17.Text = ""
                        End If
                        nu = 17
                    End If
                    ' Row 17 fills slot 18, the last slot. The loop still iterates over any later
                    ' rows, but nothing matches them.
                    If c = 17 Then
                        idoc19 = dt.Rows(c)(0).ToString
                        dt35 = dt.Rows(c)(2).ToString
                        dt36 = dt.Rows(c)(3).ToString
                        If dt35 <> "" Then
                            data18.Text = dt35
                            desc18.Text = dt36
                            id18.Text = idoc19
                        Else
                            data18.Text = ""
                            desc18.Text = ""
                            id18.Text = ""
                        End If
                        ' nu reaches 18 only when there are at least eighteen rows.
                        nu = 18
                    End If

                Next
            Else
                If tabpcm.SelectedIndex = 3 Then
                End If
            End If


        End If
    End Sub

    ''' <summary>
    ''' VisibleChanged fires both when tabpcm is shown and when it is hidden. The check below limits
    ''' the work to showing, and the three loaders run in sequence each time that happens.
    ''' </summary>
    Private Sub tabpcm_VisibleChanged(sender As Object, e As EventArgs) Handles tabpcm.VisibleChanged
        ' On hiding, nothing runs, so the data the loaders put on screen stays as it was until
        ' tabpcm is shown again.
        If tabpcm.Visible = True Then
            ' The loaders run in this order: carregamensal, then carregatrimestral, then
            ' carregasemestral. Each call finishes before the next one starts.
            carregamensal()
            carregatrimestral()
            carregasemestral()
        End If

    End Sub
End Class
