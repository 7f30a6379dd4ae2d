''' <summary>
''' The QR image the program draws for an asset's tag (clspcm.incluir, from the PCM screen), read
''' back from the database and decoded with ZXing.Net.
''' </summary>
Public Class QrCodeTests

    <Fact>
    Public Sub AssetQrCode_StoredOnSave_DecodesToTheAssetTag()
        TestDb.Prepare()
        TestDb.Query("insert into clientes (nome) values ('Cliente QR Tag')")
        Dim forms = GetType(salao.Form1).Assembly.GetType("salao.My.MyProject").GetProperty("Forms", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing)
        Dim f = CType(forms.GetType().GetProperty("pcmbase").GetValue(forms), salao.pcmbase)
        Dialogs.Watch()
        f.Show()
        Dialogs.Pump(200)
        f.Controls.Find("txtidcadastro", True)(0).Text = TestDb.Query("select max(id) from clientes where nome = 'Cliente QR Tag'").Rows(0)(0).ToString
        f.Controls.Find("txtclicadastro", True)(0).Text = "Cliente QR Tag"
        f.Controls.Find("nomeativo", True)(0).Text = "Split QR Tag"
        f.Controls.Find("tagativo", True)(0).Text = "TAG-QR-0042"
        CType(f.Controls.Find("StatusStrip1", True)(0), StatusStrip).Items("ToolStripButton3").PerformClick()
        Dialogs.Pump(100)
        Dim qr = TestDb.Query("select qrcod.qrcod from qrcod join ativos on ativos.idativo = qrcod.idativo where ativos.nome = 'Split QR Tag'")
        Using imagem As New Bitmap(New MemoryStream(CType(qr.Rows(0)(0), Byte())))
            Assert.Equal("TAG-QR-0042", New ZXing.BarcodeReader().Decode(imagem)?.Text)
        End Using
        f.Close()
    End Sub
End Class
