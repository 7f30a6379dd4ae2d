' SAVES AND PRINTS ONE CHECKLIST RECORD FROM THE FORM'S CONTROLS. THE SAVE BUTTON READS CHECK
' BOXES c1 TO c32, THE TEXT OF THE cb...2 CONTROLS AND THE TEXT AND DATE FIELDS, BUILDS A SINGLE
' UPDATE STATEMENT KEYED BY txtidchecklist, RUNS IT THROUGH banco AND THEN CALLS carregachecklist.
' THE CheckedChanged HANDLERS ONLY RECOLOR THEIR OWN BOX, SO WHAT IS SAVED COMES FROM THE Checked
' PROPERTY AND NEVER FROM THE COLOR. THE PRINT BUTTON SHOWS frmimp AND GIVES ITS VIEWER A NEW
' REPORT FILLED FROM rel2. sqlstring, banco, frmimp, rel2 AND carregachecklist ARE DECLARED
' OUTSIDE THIS FILE AND SHARED WITH IT.
Partial Public Class checklist
    Inherits System.Windows.Forms.Form

    ' THIS STRUCTURE HOLDS AN ITEM'S NAME AND ID
    Public Structure meusdados
        ' PRIVATE MEMBERS
        Private RegiaoNome As String
        ''' <summary>
        ''' BOTH FIELDS ARE SET ONLY BY THE CONSTRUCTOR AND EXPOSED ONLY THROUGH READ-ONLY
        ''' PROPERTIES, SO A VALUE CANNOT CHANGE AFTER CREATION. A VALUE MADE WITHOUT THE
        ''' CONSTRUCTOR, SUCH AS A DEFAULT OR Nothing STRUCTURE, HOLDS A NAME OF Nothing AND AN ID
        ''' OF 0.
        ''' </summary>
        Private RegiaoId As Int32
        ' ANY CODE THAT CREATES AN ITEM MUST PASS AN ID AND A NAME
        Public Sub New(ByVal idcondutor As Integer, ByVal nome As String)
            ' THE PARAMETER NAMED idcondutor IS STORED AS THE ID; THE NAME GOES TO RegiaoNome.
            RegiaoNome = nome
            RegiaoId = idcondutor
        End Sub
        ' THIS READ-ONLY PROPERTY RETURNS THE NAME
        Public ReadOnly Property getName() As String
            Get
                ' MAY RETURN Nothing WHEN THE STRUCTURE WAS NOT BUILT THROUGH THE TWO-ARGUMENT
                ' CONSTRUCTOR.
                Return RegiaoNome
            End Get
        End Property
        ' THIS READ-ONLY PROPERTY RETURNS THE ID
        Public ReadOnly Property getId() As Integer
            Get
                ' RETURNS 0 FOR A DEFAULT-INITIALIZED STRUCTURE, SO CALLERS CANNOT TELL IT FROM A
                ' REAL ID OF 0 BY THIS VALUE ALONE.
                Return RegiaoId
            End Get
        End Property

    End Structure

    ''' <summary>
    ''' PREPARES TEXT FOR PLACEMENT BETWEEN SINGLE QUOTES IN THE UPDATE BELOW. EVERY BACKSLASH IS
    ''' DOUBLED, THEN EVERY SINGLE QUOTE IS DOUBLED.
    ''' </summary>
    Private Shared Function TextoSql(ByVal valor As String) As String
        ' EXAMPLE: THE INPUT a'b\c BECOMES a''b\\c. EACH REPLACEMENT ONLY ADDS CHARACTERS OF THE
        ' KIND IT REPLACES, SO NEITHER STEP CREATES NEW MATCHES FOR THE OTHER.
        Return Replace(Replace(valor, "\", "\\"), "'", "''")
    End Function

    ''' <summary>
    ''' WRITES THE WHOLE FORM INTO THE EXISTING checklistiout ROW WHOSE idcheckin EQUALS
    ''' txtidchecklist. IF NO ROW MATCHES, THE STATEMENT CHANGES NOTHING, AND THE SUCCESS MESSAGE
    ''' STILL APPEARS AS LONG AS NO EXCEPTION IS THROWN.
    ''' </summary>
    Private Sub ToolStripButton3_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton3.Click

        ' EACH Checked BOOLEAN IS TURNED INTO TEXT BY STRING CONCATENATION, SO COLUMNS i1 TO i32
        ' RECEIVE 'True' OR 'False', WITH c1 GOING TO i1 AND SO ON UP TO c32 AND i32. THE DATE IS
        ' FORMATTED AS yyyy-MM-dd, FOR EXAMPLE 2024-03-05, AND DOES NOT DEPEND ON THE MACHINE'S
        ' CULTURE. horasaida INSTEAD TAKES DateTimePicker3.Text, WHICH FOLLOWS THAT PICKER'S
        ' DISPLAY FORMAT. idcondutor AND km ARE SENT AS QUOTED TEXT. ALL FREE TEXT GOES THROUGH
        ' TextoSql FIRST.
        sqlstring = " update checklistiout set i1        = '" & c1.Checked & "' " & _
       " , i2            = '" & c2.Checked & "' " & _
        " , i3            = '" & c3.Checked & "' " & _
        " , i4            = '" & c4.Checked & "' " & _
        " , i5            = '" & c5.Checked & "' " & _
        " , i6            = '" & c6.Checked & "' " & _
        " , i7            = '" & c7.Checked & "' " & _
       " , i8           = '" & c8.Checked & "' " & _
        " , i9            = '" & c9.Checked & "' " & _
        " , i10            = '" & c10.Checked & "' " & _
        " , i11            = '" & c11.Checked & "' " & _
        " , i12            = '" & c12.Checked & "' " & _
        " , i13            = '" & c13.Checked & "' " & _
        " , i14            = '" & c14.Checked & "' " & _
        " , i15            = '" & c15.Checked & "' " & _
        " , i16            = '" & c16.Checked & "' " & _
        " , i17            = '" & c17.Checked & "' " & _
        " , i18            = '" & c18.Checked & "' " & _
        " , i19            = '" & c19.Checked & "' " & _
        " , i20            = '" & c20.Checked & "' " & _
        " , i21            = '" & c21.Checked & "' " & _
        " , i22            = '" & c22.Checked & "' " & _
        " , i23            = '" & c23.Checked & "' " & _
        " , i24            = '" & c24.Checked & "' " & _
        " , i25            = '" & c25.Checked & "' " & _
        " , i26            = '" & c26.Checked & "' " & _
        " , i27            = '" & c27.Checked & "' " & _
        " , i28            = '" & c28.Checked & "' " & _
        " , i29            = '" & c29.Checked & "' " & _
        " , i30            = '" & c30.Checked & "' " & _
        " , i31            = '" & c31.Checked & "' " & _
        " , i32            = '" & c32.Checked & "' " & _
       " , extintor      = '" & TextoSql(cbextintor2.Text) & "' " & _
        " , bancosdia      = '" & TextoSql(cbbancosdia2.Text) & "' " & _
        " , bancostra      = '" & TextoSql(cbbancostras2.Text) & "' " & _
        " , tapetes        = '" & TextoSql(cbtapetes2.Text) & "' " & _
       " , radio          = '" & TextoSql(cbradio2.Text) & "' " & _
      " , doc            = '" & TextoSql(cbdoc2.Text) & "' " & _
      " , tetoin            = '" & TextoSql(cbtetoin2.Text) & "' " & _
       " , teto            = '" & TextoSql(cbtetoex2.Text) & "' " & _
        " , retroin            = '" & TextoSql(cbretroin2.Text) & "' " & _
        " , retroex            = '" & TextoSql(cbretroex2.Text) & "' " & _
       " , cinto            = '" & TextoSql(cbcinto2.Text) & "' " & _
       " , rodasdia            = '" & TextoSql(cbrodasdia2.Text) & "' " & _
       " , rodastras            = '" & TextoSql(cbrodastras2.Text) & "' " & _
       " , parabrisa            = '" & TextoSql(cbparabrisa2.Text) & "' " & _
       " , faroisdia            = '" & TextoSql(cbfaroisdia2.Text) & "' " & _
       " , faroisnebli            = '" & TextoSql(cbfaroisnebli2.Text) & "' " & _
       " , lanternas            = '" & TextoSql(cblanternas2.Text) & "' " & _
       " , piscatras            = '" & TextoSql(cbpiscatras2.Text) & "' " & _
       " , piscadia            = '" & TextoSql(cbpiscadia2.Text) & "' " & _
       " , triangulo            = '" & TextoSql(cbtriangulo2.Text) & "' " & _
       " , chavederoda           = '" & TextoSql(cbchave2.Text) & "' " & _
       " , macaco            = '" & TextoSql(cbmacaco2.Text) & "' " & _
       " , idcondutor            = '" & TextoSql(txtidcondutor.Text) & "' " & _
       " , data            = '" & Format(DateTimePicker4.Value, "yyyy-MM-dd") & "' " & _
       " , km            = '" & TextoSql(txtkm2.Text) & "' " & _
       " , horasaida            = '" & TextoSql(DateTimePicker3.Text) & "' " & _
       " , condutor            = '" & TextoSql(txtcondutor2.Text) & "' " & _
       " , obs            = '" & TextoSql(txtobs2.Text) & "' " & _
        " where idcheckin   = '" & TextoSql(txtidchecklist.Text) & "'"

        ' THE STATEMENT IS HELD IN THE SHARED sqlstring, SO ITS VALUE HERE IS THE TEXT BUILT JUST
        ' ABOVE.
        banco.EXECUTAR_COMANDO(sqlstring)
        ' CALLED ONLY AFTER THE UPDATE HAS RUN, SO ANY DATA IT READS ALREADY REFLECTS THE NEW
        ' VALUES.
        carregachecklist()


        ' AN EXCEPTION IN EITHER CALL ABOVE LEAVES THIS METHOD BEFORE THE MESSAGE, SO THE MESSAGE
        ' SHOWS ONLY WHEN BOTH RETURN NORMALLY.
        MessageBox.Show("CHEKLIST CHEGADA ATUALIZADO COM SUCESSO")
    End Sub
    ''' <summary>
    ''' ck1 IS NOT PART OF THE UPDATE ABOVE. THIS HANDLER ONLY CHANGES ITS BACKGROUND COLOR.
    ''' </summary>
    Private Sub ck1_CheckedChanged_1(sender As System.Object, e As System.EventArgs) Handles ck1.CheckedChanged
        ' NEVER ASSIGNED, SO IT KEEPS THE DEFAULT VALUE OF Color, WHICH IS Color.Empty.
        Dim corPadrao As Color
        If ck1.Checked Then
            ck1.BackColor = Color.Red
        Else
            ' SETTING BackColor TO Color.Empty CLEARS THE CONTROL'S OWN COLOR, SO UNCHECKING MAKES
            ' IT SHOW ITS INHERITED BACKGROUND AGAIN INSTEAD OF A FIXED COLOR.
            ck1.BackColor = corPadrao
        End If
    End Sub
    ''' <summary>
    ''' c1 TO c32 EACH HAVE A HANDLER OF THIS SAME SHAPE: RED WHILE CHECKED, BACK TO THE INHERITED
    ''' BACKGROUND WHEN CLEARED. CHANGING ONE BOX'S BEHAVIOR MEANS EDITING ITS OWN HANDLER, BECAUSE
    ''' NONE OF THEM SHARE CODE.
    ''' </summary>
    Private Sub c1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles c1.CheckedChanged
        Dim corPadrao As Color
        If c1.Checked Then
            ' THE EVENT ALSO FIRES WHEN CODE SETS Checked, SO A BOX THAT IS LOADED AS CHECKED
            ' TURNS RED WITHOUT ANY CLICK.
            c1.BackColor = Color.Red
        Else
            c1.BackColor = corPadrao
        End If
    End Sub
    Private Sub c2_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles c2.CheckedChanged
        Dim corPadrao As Color
        If c2.Checked Then
            c2.BackColor = Color.Red
        Else
            c2.BackColor = corPadrao
        End If
    End Sub
    Private Sub c3_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles c3.CheckedChanged
        Dim corPadrao As Color
        If c3.Checked Then
            c3.BackColor = Color.Red
        Else
            c3.BackColor = corPadrao
        End If
    End Sub
    Private Sub c4_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles c4.CheckedChanged
        Dim corPadrao As Color
        If c4.Checked Then
            c4.BackColor = Color.Red
        Else
            c4.BackColor = corPadrao
        End If
    End Sub
    Private Sub c5_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles c5.CheckedChanged
        Dim corPadrao As Color
        If c5.Checked Then
            c5.BackColor = Color.Red
        Else
            c5.BackColor = corPadrao
        End If
    End Sub
    Private Sub c6_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles c6.CheckedChanged
        Dim corPadrao As Color
        If c6.Checked Then
            c6.BackColor = Color.Red
        Else
            c6.BackColor = corPadrao
        End If
    End Sub
    Private Sub c7_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles c7.CheckedChanged
        Dim corPadrao As Color
        If c7.Checked Then
            c7.BackColor = Color.Red
        Else
            c7.BackColor = corPadrao
        End If
    End Sub
    Private Sub c8_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles c8.CheckedChanged
        Dim corPadrao As Color
        If c8.Checked Then
            c8.BackColor = Color.Red
        Else
            c8.BackColor = corPadrao
        End If
    End Sub
    Private Sub c9_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles c9.CheckedChanged
        Dim corPadrao As Color
        If c9.Checked Then
            c9.BackColor = Color.Red
        Else
            c9.BackColor = corPadrao
        End If
    End Sub
    Private Sub c10_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles c10.CheckedChanged
        Dim corPadrao As Color
        If c10.Checked Then
            c10.BackColor = Color.Red
        Else
            c10.BackColor = corPadrao
        End If
    End Sub
    Private Sub c11_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles c11.CheckedChanged
        Dim corPadrao As Color
        If c11.Checked Then
            c11.BackColor = Color.Red
        Else
            c11.BackColor = corPadrao
        End If
    End Sub
    Private Sub c12_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles c12.CheckedChanged
        Dim corPadrao As Color
        If c12.Checked Then
            c12.BackColor = Color.Red
        Else
            c12.BackColor = corPadrao
        End If

    End Sub
    ''' <summary>
    ''' SAME RULE AS c1: ONLY THE COLOR IS CHANGED HERE, AND THE VALUE FOR i13 IS READ FROM
    ''' c13.Checked WHEN THE SAVE BUTTON IS PRESSED.
    ''' </summary>
    Private Sub c13_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles c13.CheckedChanged
        Dim corPadrao As Color
        If c13.Checked Then
            c13.BackColor = Color.Red
        Else
            c13.BackColor = corPadrao
        End If

    End Sub
    Private Sub c14_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles c14.CheckedChanged
        Dim corPadrao As Color
        If c14.Checked Then
            c14.BackColor = Color.Red
        Else
            c14.BackColor = corPadrao
        End If

    End Sub
    Private Sub c15_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles c15.CheckedChanged
        Dim corPadrao As Color
        If c15.Checked Then
            c15.BackColor = Color.Red
        Else
            c15.BackColor = corPadrao
        End If

    End Sub
    Private Sub c16_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles c16.CheckedChanged
        Dim corPadrao As Color
        If c16.Checked Then
            c16.BackColor = Color.Red
        Else
            c16.BackColor = corPadrao
        End If

    End Sub
    Private Sub c17_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles c17.CheckedChanged
        Dim corPadrao As Color
        If c17.Checked Then
            c17.BackColor = Color.Red
        Else
            c17.BackColor = corPadrao
        End If

    End Sub
    Private Sub c18_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles c18.CheckedChanged
        Dim corPadrao As Color
        If c18.Checked Then
            c18.BackColor = Color.Red
        Else
            c18.BackColor = corPadrao
        End If

    End Sub
    Private Sub c19_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles c19.CheckedChanged
        Dim corPadrao As Color
        If c19.Checked Then
            c19.BackColor = Color.Red
        Else
            c19.BackColor = corPadrao
        End If

    End Sub
    Private Sub c20_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles c20.CheckedChanged
        Dim corPadrao As Color
        If c20.Checked Then
            c20.BackColor = Color.Red
        Else
            c20.BackColor = corPadrao
        End If

    End Sub
    Private Sub c21_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles c21.CheckedChanged
        Dim corPadrao As Color
        If c21.Checked Then
            c21.BackColor = Color.Red
        Else
            c21.BackColor = corPadrao
        End If

    End Sub
    Private Sub c22_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles c22.CheckedChanged
        Dim corPadrao As Color
        If c22.Checked Then
            c22.BackColor = Color.Red
        Else
            c22.BackColor = corPadrao
        End If

    End Sub
    Private Sub c23_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles c23.CheckedChanged
        Dim corPadrao As Color
        If c23.Checked Then
            c23.BackColor = Color.Red
        Else
            c23.BackColor = corPadrao
        End If

    End Sub
    Private Sub c24_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles c24.CheckedChanged
        Dim corPadrao As Color
        If c24.Checked Then
            c24.BackColor = Color.Red
        Else
            c24.BackColor = corPadrao
        End If

    End Sub
    Private Sub c25_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles c25.CheckedChanged
        Dim corPadrao As Color
        If c25.Checked Then
            c25.BackColor = Color.Red
        Else
            c25.BackColor = corPadrao
        End If

    End Sub
    Private Sub c26_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles c26.CheckedChanged
        Dim corPadrao As Color
        If c26.Checked Then
            c26.BackColor = Color.Red
        Else
            c26.BackColor = corPadrao
        End If

    End Sub
    Private Sub c27_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles c27.CheckedChanged
        Dim corPadrao As Color
        If c27.Checked Then
            c27.BackColor = Color.Red
        Else
            c27.BackColor = corPadrao
        End If

    End Sub
    Private Sub c28_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles c28.CheckedChanged
        Dim corPadrao As Color
        If c28.Checked Then
            c28.BackColor = Color.Red
        Else
            c28.BackColor = corPadrao
        End If

    End Sub
    Private Sub c29_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles c29.CheckedChanged
        Dim corPadrao As Color
        If c29.Checked Then
            c29.BackColor = Color.Red
        Else
            c29.BackColor = corPadrao
        End If

    End Sub
    Private Sub c30_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles c30.CheckedChanged
        Dim corPadrao As Color
        If c30.Checked Then
            c30.BackColor = Color.Red
        Else
            c30.BackColor = corPadrao
        End If

    End Sub
    Private Sub c31_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles c31.CheckedChanged
        Dim corPadrao As Color
        If c31.Checked Then
            c31.BackColor = Color.Red
        Else
            c31.BackColor = corPadrao
        End If

    End Sub
    ''' <summary>
    ''' LAST OF THE RECOLOR HANDLERS. c32 FEEDS COLUMN i32, THE HIGHEST NUMBERED CHECK COLUMN IN THE
    ''' UPDATE.
    ''' </summary>
    Private Sub c32_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles c32.CheckedChanged
        Dim corPadrao As Color
        If c32.Checked Then
            c32.BackColor = Color.Red
        Else
            c32.BackColor = corPadrao
        End If

    End Sub
    ''' <summary>
    ''' OPENS THE PRINT FORM AND BINDS A FRESH REPORT TO IT. rel2 MUST ALREADY HOLD THE DATA TO
    ''' PRINT WHEN THIS RUNS, BECAUSE THIS METHOD DOES NOT LOAD OR REFRESH IT.
    ''' </summary>
    Private Sub ToolStripButton9_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton9.Click
        ' THE FORM IS SHOWN BEFORE THE REPORT IS ASSIGNED, SO ITS VIEWER GETS THE REPORT ONLY
        ' AFTER THE FORM IS ALREADY ON SCREEN.
        frmimp.Show()


        ' A NEW REPORT OBJECT IS MADE ON EVERY CLICK, SO EACH PRINT STARTS FROM THE CURRENT
        ' CONTENT OF rel2.
        Dim RPT As New relchecklistveiculo_entrada
        ' SetDataSource IS CALLED BEFORE THE REPORT IS GIVEN TO THE VIEWER, SO THE VIEWER RECEIVES
        ' A REPORT THAT ALREADY HAS ITS DATA.
        RPT.SetDataSource(rel2)
        ' REPLACES WHATEVER REPORT THE CRYSTAL REPORTS VIEWER ON frmimp WAS SHOWING BEFORE.
        frmimp.CrystalReportViewer1.ReportSource = RPT
    End Sub


End Class
