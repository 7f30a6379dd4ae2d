Imports System
Imports System.IO
Imports System.Security
Imports System.Security.Cryptography
Imports System.Text
''' <summary>
''' Shared helpers that compare two files by content hash and encrypt or decrypt strings with DES,
''' using the shared key and IV below.
''' </summary>
Public Class comparaArquivos
    ''//Chave de criptografia. Pode ser modificada pelo desenvolvedor, só lembrando que deve ter 8 bytes (dígitos)
    Public Shared key() As Byte = System.Text.Encoding.UTF8.GetBytes("01234567")

    ''' <summary>
    ''' DES needs an 8-byte IV, like the 8-byte key. Encriptar and Desencriptar share key and IV, so
    ''' text only decrypts with the same pair that encrypted it.
    ''' </summary>
    Public Shared IV() As Byte = New Byte() {&H12, &H34, &H56, &H78, &H90, &HAB, &HCD, &HEF}

    ''' <summary>
    ''' Returns True when the MD5 hashes of both files' full contents match. Throws if either path
    ''' does not exist.
    ''' </summary>
    Public Shared Function comparador(caminhoArq1 As String, caminhoArq2 As String) As Boolean
        Dim md5 = New MD5CryptoServiceProvider()
        Dim ENC = New ASCIIEncoding()
        Dim bytesArq1(), bytesArq2() As Byte
        If Not File.Exists(caminhoArq1) Then Throw New Exception(caminhoArq1 &
        "   NÃO existe...")

        If Not File.Exists(caminhoArq2) Then Throw New Exception(caminhoArq2 &
        "   NÃO existe...")

        Try
            Dim reader As System.IO.StreamReader
            Dim fs = New FileStream(caminhoArq1, FileMode.Open)
            reader = New System.IO.StreamReader(fs)
            ' Reads the whole file into memory. CInt throws OverflowException for files over
            ' Int32.MaxValue bytes.
            bytesArq1 = New BinaryReader(fs).ReadBytes(CInt(fs.Length))

            Dim hash1 = Convert.ToBase64String(md5.ComputeHash(bytesArq1))
            reader.Close()
            fs.Close()

            fs = New FileStream(caminhoArq2, FileMode.Open)
            reader = New System.IO.StreamReader(fs)
            bytesArq2 = New BinaryReader(fs).ReadBytes(CInt(fs.Length))

            Dim hash2 = Convert.ToBase64String(md5.ComputeHash(bytesArq2))
            ' Equal contents always give equal Base64 hash strings, so this string comparison
            ' decides the result.
            Dim resul = hash1 = hash2
            reader.Close()
            fs.Close()

            bytesArq1 = Nothing
            bytesArq2 = Nothing
            Return resul
        Catch e As Exception
            Throw e
        End Try
    End Function

    ''' <summary>
    ''' Encodes the text as UTF-8, encrypts it with DES (default CBC mode, PKCS7 padding) and
    ''' returns Base64. For example, "abc" is 3 bytes, padded to one 8-byte block, giving 12 Base64
    ''' characters.
    ''' </summary>
    Public Shared Function Encriptar(Valor As String) As String
        Try
            Dim DES = New DESCryptoServiceProvider
            Dim inputByteArray() As Byte
            inputByteArray = System.Text.Encoding.UTF8.GetBytes(Valor)
            Dim mStream = New MemoryStream
            Dim cStream = New CryptoStream(mStream, DES.CreateEncryptor(key,
            IV), CryptoStreamMode.Write)
            cStream.Write(inputByteArray, 0, inputByteArray.Length)
            cStream.FlushFinalBlock()
            Return Convert.ToBase64String(mStream.ToArray)
        Catch ex As System.Exception
            ' On failure, the exception message is returned in place of the ciphertext.
            Return ex.Message
        End Try
    End Function

    Public Shared Function Desencriptar(Valor As String) As String
        Dim inputByteArray(Valor.Length) As Byte
        Try
            Dim DES = New DESCryptoServiceProvider
            ' Undoes the Base64 step of Encriptar. Invalid Base64 throws FormatException, whose
            ' message is returned by the Catch below.
            inputByteArray = Convert.FromBase64String(Valor)

            Dim mStream = New MemoryStream
            Dim cStream = New CryptoStream(mStream, DES.CreateDecryptor(key,
            IV), CryptoStreamMode.Write)
            cStream.Write(inputByteArray, 0, inputByteArray.Length)
            cStream.FlushFinalBlock()
            Dim encoding__1 = System.Text.Encoding.UTF8
            Return encoding__1.GetString(mStream.ToArray)
        Catch ex As System.Exception
            Return ex.Message
        End Try
    End Function
End Class
