''' <summary>
''' Gathers form helpers and input checks. The screen routines take an untyped form, resolved by
''' late binding, and walk only its direct Controls to clear, disable or rewrite text in inputs and
''' grids; the toolbar routines switch a fixed range of items by index. Prop_Caractere and
''' Validar_Caractere work as a pair: the setter stores the allowed characters first, and the
''' validator reads them from that shared field. ValidaCPF is Shared and checks a CPF number by its
''' two check digits.
''' </summary>
Public Class Clsutil

    ''' <summary>
    ''' Reused as the loop variable and counter by several methods, so these fields carry no meaning
    ''' between calls.
    ''' </summary>
    Dim controle As Control
    Dim contador As Integer
    Dim strCaractere As String
    Dim strCaractere_valido As String

    Public Sub Limpar_tela(ByRef Tela)


        ' Only top-level controls are visited; inputs inside a GroupBox or Panel keep their text.
        For Each controle In Tela.controls

            If TypeOf (controle) Is TextBox Or TypeOf (controle) Is MaskedTextBox Or TypeOf (controle) Is ComboBox Or TypeOf (controle) Is DataGridView Then
                controle.Text = ""
            End If
        Next

    End Sub
    Public Sub Bloquea_tela(ByRef Tela)

        For Each controle In Tela.controls

            If TypeOf (controle) Is TextBox Or TypeOf (controle) Is MaskedTextBox Or TypeOf (controle) Is ComboBox Or TypeOf (controle) Is DataGridView Then
                controle.Enabled = False
            End If
        Next

    End Sub
    ''' <summary>
    ''' Unlike Bloquea_tela, text boxes and masked boxes stay editable; only combo boxes and grids
    ''' are disabled.
    ''' </summary>
    Public Sub Bloquea_tela2(ByRef Tela)


        For Each controle In Tela.controls

            If TypeOf (controle) Is ComboBox Or TypeOf (controle) Is DataGridView Then
                controle.Enabled = False
            End If
        Next

    End Sub
    Public Sub Mudanca(ByRef Tela)


        For Each controle In Tela.controls

            If TypeOf (controle) Is TextBox Or TypeOf (controle) Is MaskedTextBox Or TypeOf (controle) Is ComboBox Or TypeOf (controle) Is DataGridView Or TypeOf (controle) Is GroupBox Then

                ' Each apostrophe becomes a space; because GroupBox is included, its caption is
                ' rewritten too.
                controle.Text = Replace(controle.Text, "'", " ")

            End If
        Next

    End Sub
    Public Sub Mudanca2(ByRef Tela)


        For Each controle In Tela.controls

            If TypeOf (controle) Is TextBox Or TypeOf (controle) Is MaskedTextBox Or TypeOf (controle) Is ComboBox Or TypeOf (controle) Is DataGridView Or TypeOf (controle) Is GroupBox Then

                ' "12,50" becomes "12.50", but "1.234,56" becomes "1.234.56".
                controle.Text = Replace(controle.Text, ",", ".")

            End If
        Next

    End Sub
    Public Sub Habilitar_botoes(ByRef obje As Object, ByVal tipo As Boolean)

        contador = 0

        ' Post-test loop touches items 0 to 5, six in all, so the toolbar needs at least six items
        ' or the index fails.
        Do
            obje.Items(contador).Enabled = tipo
            contador += 1
        Loop While contador <= 5

    End Sub
    Public Sub Habilitar_botoes2(ByRef obje As Object, ByVal tipo As Boolean)

        contador = 0

        Do
            obje.Items(contador).Enabled = tipo
            contador += 1
        Loop While contador <= 16

        ' Items 7 and 14 get the opposite state; this must follow the loop over items 0 to 16, or
        ' the loop would overwrite it.
        obje.Items(7).Enabled = Not tipo
        obje.Items(14).Enabled = Not tipo

    End Sub
    ''' <summary>
    ''' True means the key is neither backspace (code 8) nor a digit (codes 48 to 57): "a" (97)
    ''' gives True, while "5" (53) and backspace fall through to the default False.
    ''' </summary>
    Public Function sonumeros(ByVal codtecla As String) As Boolean

        If Asc(codtecla) = 8 Then

        ElseIf Asc(codtecla) < 48 Or Asc(codtecla) > 57 Then

            Return True
        Else

        End If
    End Function

    ''' <summary>
    ''' The argument lists characters to let through; Get ignores it and returns the last filtered
    ''' value.
    ''' </summary>
    Public Property Prop_Caractere(Optional ByVal Carac_validos As String = "") As String

        Get

            Return strCaractere


        End Get

        Set(ByVal value As String)

            ' Stored before validating because Validar_Caractere reads the allowed list from this
            ' field.
            strCaractere_valido = Carac_validos

            ' An empty value is neither filtered nor stored, so the previous result remains.
            If value.Length > 0 Then


                strCaractere = Validar_Caractere(value)


            End If

        End Set

    End Property


    Private Function Validar_Caractere(ByRef valor As String) As String

        Dim sExpre As String

        sExpre = """'!@²#³$£%¢¨¬&*()_-+=§[{ª]}º/?°><|\"

        ' Allowed characters are removed from the forbidden list; passing "-/" lets hyphen and
        ' slash through.
        For iLer = 0 To strCaractere_valido.Length - 1
            sExpre = sExpre.Replace(strCaractere_valido.Chars(iLer), "")

        Next

        ' Only the last character is tested, once per forbidden symbol in list order, and after a
        ' removal the new last character can match a later symbol: "a)!" loses "!" then ")",
        ' giving "a", but "a!)" loses only ")" because "!" was already passed.
        For i As Integer = 0 To sExpre.Length - 1

            ' A lone forbidden character leaves an empty string, and the next test then skips on
            ' length zero.
            If valor.Length - 1 = 0 AndAlso sExpre(i) = valor.Chars(valor.Length - 1) Then
                valor = String.Empty
            End If

            If valor.Length <> 0 AndAlso sExpre(i) = valor.Chars(valor.Length - 1) Then
                valor = valor.Remove(valor.Length - 1, 1)


            End If
        Next

        Return valor
    End Function

    Public Shared Function ValidaCPF(ByVal CPF As String) As Boolean

        ' Função para validar o CPF
        ' Se o CPF for válido, retornará "true"
        ' Casos contrário retornará "false"

        Dim dig10 As Integer
        Dim sm, i, r, peso As Integer

        ' Verifica se o conteúdo é válido
        CPF = CPF.Replace(".", "").Replace(",", "").Replace("/", "").Replace("-", "")
        ' After stripping separators and trimming, "111.444.777-35" becomes the 11 characters
        ' 11144477735.
        CPF = CPF.Trim()
        If CPF = "" Then
            Return False
        ElseIf CPF.Trim.Length <> 11 Then ' Verifica se tem todos os digitos
            Return False
        ElseIf CPF = "00000000000" Then ' Verifica se não é nenhuma dessas sequencias
            Return False
        ElseIf CPF = "11111111111" Then ' Verifica se não é nenhuma dessas sequencias
            Return False
        ElseIf CPF = "22222222222" Then ' Verifica se não é nenhuma dessas sequencias
            Return False
        ElseIf CPF = "33333333333" Then ' Verifica se não é nenhuma dessas sequencias
            Return False
        ElseIf CPF = "44444444444" Then ' Verifica se não é nenhuma dessas sequencias
            Return False
        ElseIf CPF = "55555555555" Then ' Verifica se não é nenhuma dessas sequencias
            Return False
        ElseIf CPF = "66666666666" Then ' Verifica se não é nenhuma dessas sequencias
            Return False
        ElseIf CPF = "77777777777" Then ' Verifica se não é nenhuma dessas sequencias
            Return False
        ElseIf CPF = "88888888888" Then ' Verifica se não é nenhuma dessas sequencias
            Return False
        ElseIf CPF = "99999999999" Then ' Verifica se não é nenhuma dessas sequencias

            Return False
        Else
            ' Pass 0 weights digits 1 to 9 by 10 down to 2 and checks digit 10; pass 1 weights
            ' digits 1 to 10 by 11 down to 2 and checks digit 11. Val turns a non-digit into 0.
            For i = 0 To 1
                sm = 0
                For r = 1 To 9 + i
                    peso = 11 + i
                    sm += (Val(Mid(CPF, r, 1)) * (peso - r))
                Next r
                ' sm - Int(sm / 11) * 11 is the remainder mod 11. For 111444777 the sum is 162,
                ' remainder 8, digit 3; the second pass sums 204, remainder 6, digit 5.
                dig10 = 11 - (sm - Int(sm / 11) * 11)
                ' Remainders 1 and 0 give 10 and 11, which both map to check digit 0.
                If (dig10 = 10) Or (dig10 = 11) Then
                    dig10 = 0
                End If
                If dig10 <> Val(Mid(CPF, 10 + i, 1)) Then
                    Return False
                End If
            Next i
            Return True
        End If

    End Function


End Class
