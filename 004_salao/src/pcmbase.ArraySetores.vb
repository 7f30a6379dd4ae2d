' Copies every row of a query result into the ativoimprimi table, one field at a time, and puts
' fixed placeholder values where the database holds nulls. arraysetores clears ativoimprimi first,
' so each call replaces its contents rather than appending to them. For each source row it fills
' one 18-slot array and hands it to ativoimprimi.Rows.Add, so the slot order sets which target
' column gets each value.
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Imports Microsoft.VisualBasic.PowerPacks
Imports System.Net.WebRequestMethods
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports System.Net.Mail
Imports agsXMPP
Imports Microsoft.SqlServer

Partial Public Class pcmbase
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' var is late-bound, so it only needs a Rows collection with a Count whose items can be read
    ''' by the seventeen column names used below.
    ''' </summary>
    Public Sub arraysetores(ByVal var)
        ativoimprimi.Clear()
        ' Slots 1 to 17 hold the columns, and slot 0 is never assigned, so it stays Nothing in the
        ' first position of every added row. The same array is refilled on each pass, and every
        ' slot from 1 to 17 is written each time, so no value carries over from the previous row.
        Dim linha(17)
        Dim reg1 As Integer = 0
        ' With an empty input the bound is -1, the loop body never runs, and ativoimprimi is left
        ' cleared with no rows.
        For reg1 = 0 To var.Rows.Count - 1
            If Not IsDBNull(var.Rows(reg1).Item("nome")) Then
                linha(1) = var.Rows(reg1).Item("nome").ToString
            Else
                ' A null name becomes the number 0, not text.
                linha(1) = 0
            End If

            If Not IsDBNull(var.Rows(reg1).Item("numero")) Then
                linha(2) = var.Rows(reg1).Item("numero")
            Else
                ' A null numero, and below it a null serie, falls back to the text "00:00".
                linha(2) = "00:00"
            End If

            If Not IsDBNull(var.Rows(reg1).Item("serie")) Then
                linha(3) = var.Rows(reg1).Item("serie")
            Else
                linha(3) = "00:00"
            End If

            If Not IsDBNull(var.Rows(reg1).Item("transporte")) Then
                linha(4) = var.Rows(reg1).Item("transporte")
            Else
                ' From transporte through nome1, a null becomes False.
                linha(4) = False
            End If

            If Not IsDBNull(var.Rows(reg1).Item("operacao")) Then
                linha(5) = var.Rows(reg1).Item("operacao")
            Else
                linha(5) = False
            End If

            If Not IsDBNull(var.Rows(reg1).Item("manutencao")) Then
                linha(6) = var.Rows(reg1).Item("manutencao")
            Else
                linha(6) = False
            End If

            If Not IsDBNull(var.Rows(reg1).Item("armazenagem")) Then
                linha(7) = var.Rows(reg1).Item("armazenagem")
            Else
                linha(7) = False
            End If

            If Not IsDBNull(var.Rows(reg1).Item("compra")) Then
                linha(8) = var.Rows(reg1).Item("compra")
            Else
                linha(8) = False
            End If

            If Not IsDBNull(var.Rows(reg1).Item("origem")) Then
                linha(9) = var.Rows(reg1).Item("origem")
            Else
                linha(9) = False
            End If

            If Not IsDBNull(var.Rows(reg1).Item("tag")) Then
                linha(10) = var.Rows(reg1).Item("tag")
            Else
                linha(10) = False
            End If

            If Not IsDBNull(var.Rows(reg1).Item("criticidade")) Then
                linha(11) = var.Rows(reg1).Item("criticidade")
            Else
                linha(11) = False
            End If

            If Not IsDBNull(var.Rows(reg1).Item("local")) Then
                linha(12) = var.Rows(reg1).Item("local")
            Else
                linha(12) = False
            End If

            If Not IsDBNull(var.Rows(reg1).Item("necessidade")) Then
                linha(13) = var.Rows(reg1).Item("necessidade")
            Else
                linha(13) = False
            End If

            If Not IsDBNull(var.Rows(reg1).Item("idcliente")) Then
                linha(14) = var.Rows(reg1).Item("idcliente")
            Else
                linha(14) = False
            End If

            If Not IsDBNull(var.Rows(reg1).Item("nome1")) Then
                linha(15) = var.Rows(reg1).Item("nome1")
            Else
                linha(15) = False
            End If

            If Not IsDBNull(var.Rows(reg1).Item("imagem")) Then
                linha(16) = var.Rows(reg1).Item("imagem")
            Else
                ' A null imagem or qrcod becomes an empty Object array instead of False.
                linha(16) = New Object() {}
            End If

            If Not IsDBNull(var.Rows(reg1).Item("qrcod")) Then
                linha(17) = var.Rows(reg1).Item("qrcod")
            Else
                linha(17) = New Object() {}
            End If

            ' Each value goes to the column matching its slot, so linha(1), the name, lands in the
            ' second position because slot 0 comes first.
            ativoimprimi.Rows.Add(linha)
        Next
    End Sub

End Class
