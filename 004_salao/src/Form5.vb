''' <summary>
''' Checks for a program update when Button1 is clicked. It downloads a remote assembly.txt only if
''' config.ini exists, then passes that file and the local versao.txt to comparaArquivos.comparador.
''' A True result reports no update and closes the form. Otherwise the updater executable is started
''' and the application ends. Any exception is shown as an error and leaves the form open.
''' </summary>
Public Class Form5

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        If System.IO.File.Exists("C:\BririTra\config.ini") = True Then

            Try
                ' Uses empty credentials, shows a progress dialog, allows a 500 millisecond
                ' connection timeout and overwrites any existing assembly.txt.
                My.Computer.Network.DownloadFile("http://www.updates.example/programa2/assembly.txt", "C:/BririTra/assembly.txt", "", "", True, 500, True)

                If comparaArquivos.comparador("C:\BririTra\versao.txt", "C:\BririTra\assembly.txt") = True Then

                    MsgBox("Não há atualizações disponíveis.", MsgBoxStyle.Information)
                    Me.Close()
                Else
                    MsgBox("Existe uma atualização disponível. O programa será fechado para atualização", MsgBoxStyle.Information)

                    ' End right after Process.Start stops this whole application at once.
                    Process.Start("C:\BririTra\atualiza.exe")
                    End
                End If

            Catch ex As Exception
                MsgBox("Não foi possível verificar atualizações: " & ex.Message, MsgBoxStyle.Critical)

            End Try

        Else

            Try
                ' Without config.ini no download happens, so this compares against whatever
                ' assembly.txt is already on disk.
                If comparaArquivos.comparador("C:\BririTra\versao.txt", "C:\BririTra\assembly.txt") = True Then

                    MsgBox("Não há atualizações disponíveis.", MsgBoxStyle.Information)
                    Me.Close()
                Else
                    MsgBox("Existe uma atualização disponível. O programa será fechado para atualização", MsgBoxStyle.Information)

                    Process.Start("C:\BririTra\atualiza.exe")
                    End
                End If

            Catch ex As Exception
                MsgBox("Não foi possível verificar atualizações: " & ex.Message, MsgBoxStyle.Critical)

            End Try
        End If

       
    End Sub

    Private Sub Form5_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
