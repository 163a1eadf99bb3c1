' Edits the rows of table [4_volantes] through one form, keyed by the number passed to the
' constructor. Load fills the list with one entry per row: the row id plus 1000000, then ': ' and
' its description. Every other handler gets the id back by reading the first seven characters of
' the selected entry and subtracting 1000000, so the two formats must stay in step. Selecting an
' entry copies that row into the controls, the save button deletes and re-inserts it from them,
' Novo adds a nearly empty row and rebuilds the list, and the code button writes the controls out
' as a text file of update calls. The key in nC reaches Formulario.Chave while the form is open
' and goes to DestruirChave when it closes.
Imports MileLio

Public Class fm1_volantes
    ''' <summary>
    ''' The key given to the constructor. The selection handler and the save handler reach
    ''' Formulario.Chave(nC) with it, and the Closed handler passes it to DestruirChave.
    ''' </summary>
    Dim nC As Long = 0

    ''' <summary>
    ''' nC is assigned after InitializeComponent, before any handler that reads it can run.
    ''' </summary>
    Public Sub New(ByVal NumeroChave As Long)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        nC = NumeroChave
    End Sub

    ''' <summary>
    ''' Releasing the key here ties it to this form's lifetime, so nothing should use
    ''' Formulario.Chave(nC) after the form has closed.
    ''' </summary>
    Private Sub fm1_volantes_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        Formulario.DestruirChave(nC)
    End Sub

    Private Sub fm1_volantes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Ascending id order sets the order of the list entries. The other handlers read only
            ' each entry's text, never its position.
            Dim STR As String = "SELECT * FROM [4_volantes] ORDER BY id_4_volantes ASC"
            Dim Loop1 As New CamposDados(BancoDados.LerDadosX1(STR), True)
            ' LerDados is called once per row, and the loop ends when it returns False.
            Do While Loop1.LerDados
                ' Worked example: a row with id 42 becomes the entry '1000042: ' plus its
                ' description. The offset pads small ids to seven digits so that a fixed
                ' Substring(0, 7) can read them back. Only ids from 0 to 8,999,999 give exactly
                ' seven digits.
                dVolanteAbrir.Items.Add(Loop1.LerCampo("*id_4_volantes", 1) + 1000000L & ": " & Loop1.LerCampo("dDescricao", 1))
            Loop
            Loop1.Fechar()
        Catch ex As Exception
            ' Any failure in the query or while reading a row lands here. Entries added before the
            ' failure stay in the list.
            TratarErro("4.Imprimir volantes: Não é possivel montar a lista de volantes", ex)
        End Try
    End Sub

    Private Sub dVolanteAbrir_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dVolanteAbrir.SelectedIndexChanged
        ' Paired with fObjPA(False) at the end. The Catch below does not rethrow, so that closing
        ' call runs after success and after handled errors alike.
        fObjPA(True)
        Dim CD As CamposDados = Nothing
        Try
            ' Gets the id back from the entry text. For '1000042: ...', Substring gives '1000042',
            ' 1000042 minus 1000000 gives 42, and CStr puts the literal 42 into the WHERE clause.
            ' The save and code handlers use the same expression.
            Dim STR As String = "SELECT * FROM [4_volantes] WHERE (*id_4_volantes=" & CStr(CDbl(CStr(dVolanteAbrir.SelectedItem).Substring(0, 7)) - 1000000) & ")"
            CD = New CamposDados(BancoDados.LerDadosX1(STR), True)
            ' Only the first matching row is read.
            CD.LerDados()
            ' The loaded row's dtcad is kept on the key entry. Saving writes a fresh dtcad to the
            ' table but does not update this value.
            Formulario.Chave(nC).DataIDA = CD.LerCampo("dtcad", 1)

            dDescricao.Text = CD.LerCampo("dDescricao", 1)
            dPrefixo.Text = CD.LerCampo("dPrefixo", 1)
            ' Numbers go through LerValor: an empty field (a row made by Novo) or one outside the
            ' control's range, such as a stored dQtdCV of 3 against 1 to 2, would throw and leave
            ' every later field with the values of the layout loaded before.
            LerValor(dQuadrosVolante, CD.LerCampo("dQuadrosVolante", 1))
            LerValor(dMPLX, CD.LerCampo("dMPLX", 1))
            dMP01.Text = CD.LerCampo("dMP01", 1)
            dMP02.Text = CD.LerCampo("dMP02", 1)
            dMP03.Text = CD.LerCampo("dMP03", 1)
            dMP04.Text = CD.LerCampo("dMP04", 1)
            dMP05.Text = CD.LerCampo("dMP05", 1)
            dMP06.Text = CD.LerCampo("dMP06", 1)
            dMP07.Text = CD.LerCampo("dMP07", 1)
            dMP08.Text = CD.LerCampo("dMP08", 1)
            dMP09.Text = CD.LerCampo("dMP09", 1)
            dMP10.Text = CD.LerCampo("dMP10", 1)
            dMP11.Text = CD.LerCampo("dMP11", 1)
            dMP12.Text = CD.LerCampo("dMP12", 1)

            dMP13.Text = CD.LerCampo("dMP13", 1)
            dMP14.Text = CD.LerCampo("dMP14", 1)
            dMP15.Text = CD.LerCampo("dMP15", 1)
            dMP16.Text = CD.LerCampo("dMP16", 1)

            dNumeroAA.Text = CD.LerCampo("dNumeroAA", 1)
            dNumeroAB.Text = CD.LerCampo("dNumeroAB", 1)
            dNumeroBA.Text = CD.LerCampo("dNumeroBA", 1)
            LerValor(dDifNumL, CD.LerCampo("dDifNumL", 1))
            LerValor(dDifNumC, CD.LerCampo("dDifNumC", 1))

            dNumeroAA2.Text = CD.LerCampo("dNumeroAA2", 1)
            dNumeroAA3.Text = CD.LerCampo("dNumeroAA3", 1)
            dNumeroAA4.Text = CD.LerCampo("dNumeroAA4", 1)
            dQM.Text = CD.LerCampo("dQM", 1)
            dQV.Text = CD.LerCampo("dQV", 1)
            ' Any non-zero number checks the box, and an empty field gives Val 0, which leaves it
            ' unchecked. Save writes 1 or 0 back.
            ckOrdemLinha.Checked = Val(CD.LerCampo("dOrdemLinha", 1)) <> 0

            dNumeroAAE.Text = CD.LerCampo("dNumeroAAE", 1)
            dNumeroABE.Text = CD.LerCampo("dNumeroABE", 1)
            dNumeroBAE.Text = CD.LerCampo("dNumeroBAE", 1)
            ' Here the column names end in E and the control names do not. Save and the code file
            ' use the same pairing.
            LerValor(dQtdLinhas, CD.LerCampo("dQtdLinhasE", 1))
            LerValor(dQtdCol, CD.LerCampo("dQtdColE", 1))

            dTamCartao.Text = CD.LerCampo("dTamCartao", 1)
            LerValor(dQtdCV, CD.LerCampo("dQtdCV", 1))

            dCotasDAA.Text = CD.LerCampo("dCotasDAA", 1)
            dCotasDAB.Text = CD.LerCampo("dCotasDAB", 1)
            dCotasUAA.Text = CD.LerCampo("dCotasUAA", 1)
            dCotasUAB.Text = CD.LerCampo("dCotasUAB", 1)
            dCotasLAA.Text = CD.LerCampo("dCotasLAA", 1)

            dMarcaAA.Text = CD.LerCampo("dMarcaAA", 1)
            dMarcaAB.Text = CD.LerCampo("dMarcaAB", 1)

            dTeimoAA.Text = CD.LerCampo("dTeimoAA", 1)
            dTeimoAB.Text = CD.LerCampo("dTeimoAB", 1)
            dTeimoOP.Text = CD.LerCampo("dTeimoOP", 1)
            LerValor(dMaxBolao, CD.LerCampo("dMaxBolao", 1))

            LerValor(dInexato, CD.LerCampo("dInexato", 1))
            ' Reached only when every field has loaded; otherwise the Catch closes CD.
            CD.Fechar()
        Catch ex As Exception
            ' CD is still Nothing if the query or the constructor failed. Errors from closing are
            ' swallowed so that TratarErro still reports the first failure.
            If CD IsNot Nothing Then
                Try : CD.Fechar() : Catch : End Try
            End If
            TratarErro("1. Volantes: Erro ao carregar os dados - " & Formulario.Chave(nC).IDA, ex)
        End Try
        fObjPA(False)
    End Sub

    Private Sub LerValor(Campo As NumericUpDown, Valor As String)
        ' Clamps to the control's range before assigning, because setting Value outside Minimum to
        ' Maximum throws. Example with range 1 to 2: '3' gives Val 3, clamped to 2. An empty
        ' string or text with no leading digits gives 0, raised to 1.
        Campo.Value = Math.Min(Campo.Maximum, Math.Max(Campo.Minimum, CDec(Val(Valor))))
    End Sub

    Private Sub bEfetuarOperacao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bEfetuarOperacao.Click
        ' Each failed check adds one line to this text, and bCD records that at least one check
        ' failed.
        Dim sErro As String = "O software reporta o(s) seguinte(s) erro(s): " & vbCrLf & vbCrLf
        Dim STR, STR2 As String
        Dim bCD As Boolean = False
        ' With nothing selected there is no id to save under, so the handler does nothing.
        If dVolanteAbrir.SelectedItem Is Nothing Then Exit Sub

        ' In a single-line If, every colon-separated statement after Then belongs to the
        ' condition, so bCD is set only when the check fails. A description of only spaces counts
        ' as empty.
        If "" = Trim(dDescricao.Text) Then _
sErro += "- O campo 'Volante' deve ser preenchido" & vbCrLf : bCD = True
        ' Only a prefix equal to the text 'Prefixo' is rejected here.
        If "Prefixo" = dPrefixo.Text Then _
sErro += "- O campo 'Prefixo' deve ser preenchido" & vbCrLf : bCD = True

        If bCD Then
            MsgBox(sErro, MsgBoxStyle.Information, SoftTitulo)
        Else
            ' Stays disabled while the save runs. It is enabled again after a failed insert and
            ' after success.
            bEfetuarOperacao.Enabled = False
            'modifica os caracteres inválidos
            TrocaMassivaChr(Me, "'", "¨")

            'Altera a tabela [4_volantes]
            If Not BancoDados.ExcluirDados("4_volantes", "*id_4_volantes", CStr(CDbl(CStr(dVolanteAbrir.SelectedItem).Substring(0, 7)) - 1000000)) Then _
            TratarErro("1. Volantes: Não foi possivel excluir os dados no banco de dados", Nothing)

            ' Saving replaces the row rather than updating it. The delete above and this insert
            ' use the same id, and dtcad is set to the current time. Each name here must match the
            ' value at the same position in STR2. If the insert fails, no success is shown and the
            ' values stay in the form, so the same click saves them again.
            STR = "*id_4_volantes,dtcad,status,dDescricao,dPrefixo,dQuadrosVolante,dMPLX," & _
            "dMP01,dMP02,dMP03,dMP04,dMP05,dMP06,dMP07,dMP08,dMP09,dMP10,dMP11,dMP12," & _
            "dMP13,dMP14,dMP15,dMP16,dNumeroAA,dNumeroAB,dNumeroBA,dDifNumL,dDifNumC," & _
            "dNumeroAA2,dNumeroAA3,dNumeroAA4,dQM,dQV,dOrdemLinha," & _
            "dNumeroAAE,dNumeroABE,dNumeroBAE,dQtdLinhasE,dQtdColE," & _
            "dTamCartao,dQtdCV," & _
            "dCotasDAA,dCotasDAB,dCotasUAA,dCotasUAB,dCotasLAA," & _
            "dMarcaAA,dMarcaAB," & _
            "dTeimoAA,dTeimoAB,dTeimoOP," & _
            "dMaxBolao,dInexato"
            ' The values follow the column list in STR one to one, and all are wrapped in single
            ' quotes except the id and the status 1. For ckOrdemLinha, CInt(True) is -1, so
            ' Math.Abs gives 1 when checked and 0 when not, which Load's Val test reads back.
            ' Date.Now goes through CStr, so its text follows the current culture.
            STR2 = CStr(CDbl(CStr(dVolanteAbrir.SelectedItem).Substring(0, 7)) - 1000000) & ",'" & CStr(Date.Now) & "',1,'" & dDescricao.Text & _
                "','" & dPrefixo.Text & "','" & _
                CStr(dQuadrosVolante.Value) & "','" & dMPLX.Text & "','" &
                dMP01.Text & "','" & dMP02.Text & "','" & dMP03.Text & "','" & dMP04.Text & "','" & _
                dMP05.Text & "','" & dMP06.Text & "','" & dMP07.Text & "','" & dMP08.Text & "','" & _
                dMP09.Text & "','" & dMP10.Text & "','" & dMP11.Text & "','" & dMP12.Text & "','" & _
                dMP13.Text & "','" & dMP14.Text & "','" & dMP15.Text & "','" & dMP16.Text & "','" & _
                dNumeroAA.Text & "','" & dNumeroAB.Text & "','" & dNumeroBA.Text & "','" & dDifNumL.Text & "','" & dDifNumC.Text & "','" & _
                dNumeroAA2.Text & "','" & dNumeroAA3.Text & "','" & dNumeroAA4.Text & "','" & dQM.Text & "','" & dQV.Text & "','" & _
                Math.Abs(CInt(ckOrdemLinha.Checked)) & "','" & _
                dNumeroAAE.Text & "','" & dNumeroABE.Text & "','" & dNumeroBAE.Text & "','" & _
                dQtdLinhas.Value & "','" & dQtdCol.Value & "','" & _
                dTamCartao.Text & "','" & dQtdCV.Text & "','" & _
                dCotasDAA.Text & "','" & dCotasDAB.Text & "','" & dCotasUAA.Text & "','" & _
                dCotasUAB.Text & "','" & dCotasLAA.Text & "','" & dMarcaAA.Text & "','" & dMarcaAB.Text & "','" & _
                dTeimoAA.Text & "','" & dTeimoAB.Text & "','" & dTeimoOP.Text & "','" & _
                dMaxBolao.Value & "','" & dInexato.Value & "'"
            ' All three statements after Then belong to the If. On failure the error is reported,
            ' the button is re-enabled and the handler exits before the success message.
            If Not BancoDados.InserirDados("4_volantes", STR, STR2) Then _
TratarErro("1. Volantes: Não foi possivel inserir os dados no banco de dados", Nothing) : bEfetuarOperacao.Enabled = True : Exit Sub

            ' Errors from reaching Objeto1 are ignored, so the success message appears whenever
            ' the insert succeeded.
            Try
                Formulario.Chave(nC).Objeto1.Text = "[Atualizar]"
            Catch : End Try
            MsgBox("Operação efetuada com sucesso.", MsgBoxStyle.Information, SoftTitulo)
            bEfetuarOperacao.Enabled = True
        End If
    End Sub

    Private Sub bNovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bNovo.Click
        ' The new id is one more than the value PegarID returns. Only the id, status, dtcad and
        ' the description NOVO are written, so every other column starts empty.
        BancoDados.InserirDados("4_volantes", "*id_4_volantes,status,dtcad,dDescricao", CStr(BancoDados.PegarID("4_volantes", "id_4_volantes") + 1L) & ",1,'" & CStr(Date.Now) & "','NOVO'")
        ' Load only appends, so the list is emptied first; otherwise every row would be listed
        ' twice. Clearing also drops the selection, and the controls keep the previous row's
        ' values until an entry is picked.
        dVolanteAbrir.Items.Clear()
        ' Calls the Load handler directly. It ignores sender and e, so bNovo's arguments serve.
        fm1_volantes_Load(sender, e)
    End Sub

    Private Sub bCodigo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bCodigo.Click
        If dVolanteAbrir.SelectedItem Is Nothing Then Exit Sub
        ' Gets the id back the same way as the selection handler and stores it as an Integer for
        ' the lines below.
        Dim nIDTA As Integer = CInt(CDbl(CStr(dVolanteAbrir.SelectedItem).Substring(0, 7)) - 1000000)

        ' Opening file number 10 with OpenMode.Output creates the file or overwrites it. The name
        ' includes the prefix: prefix AB gives DirLocal & '_codigo_AB.txt', so different prefixes
        ' write different files.
        FileOpen(10, DirLocal & "_codigo_" & dPrefixo.Text & ".txt", OpenMode.Output)
        ' Each line is written as text with single-quoted strings, and nothing in this handler
        ' runs it.
        PrintLine(10, "Status('Volante: " & dDescricao.Text & "')")

        ' Writes one line per column, in the order of save's column list. Each value comes from
        ' the control as it stands now, not from the table, and nIDTA ties every line to this row.
        PrintLine(10, "BancoDados.AtualizarDados('4_volantes', 'dDescricao', '" & dDescricao.Text & "', '*id_4_volantes', " & nIDTA & ")")

        PrintLine(10, "BancoDados.AtualizarDados('4_volantes', 'dPrefixo', '" & dPrefixo.Text & "', '*id_4_volantes', " & nIDTA & ")")

        ' NumericUpDown controls are written through Value, text fields through Text.
        PrintLine(10, "BancoDados.AtualizarDados('4_volantes', 'dQuadrosVolante', '" & dQuadrosVolante.Value & "', '*id_4_volantes', " & nIDTA & ")")
        PrintLine(10, "BancoDados.AtualizarDados('4_volantes', 'dMPLX', '" & dMPLX.Value & "', '*id_4_volantes', " & nIDTA & ")")

        PrintLine(10, "BancoDados.AtualizarDados('4_volantes', 'dMP01', '" & dMP01.Text & "', '*id_4_volantes', " & nIDTA & ")")
        PrintLine(10, "BancoDados.AtualizarDados('4_volantes', 'dMP02', '" & dMP02.Text & "', '*id_4_volantes', " & nIDTA & ")")
        PrintLine(10, "BancoDados.AtualizarDados('4_volantes', 'dMP03', '" & dMP03.Text & "', '*id_4_volantes', " & nIDTA & ")")
        PrintLine(10, "BancoDados.AtualizarDados('4_volantes', 'dMP04', '" & dMP04.Text & "', '*id_4_volantes', " & nIDTA & ")")
        PrintLine(10, "BancoDados.AtualizarDados('4_volantes', 'dMP05', '" & dMP05.Text & "', '*id_4_volantes', " & nIDTA & ")")
        PrintLine(10, "BancoDados.AtualizarDados('4_volantes', 'dMP06', '" & dMP06.Text & "', '*id_4_volantes', " & nIDTA & ")")
        PrintLine(10, "BancoDados.AtualizarDados('4_volantes', 'dMP07', '" & dMP07.Text & "', '*id_4_volantes', " & nIDTA & ")")
        PrintLine(10, "BancoDados.AtualizarDados('4_volantes', 'dMP08', '" & dMP08.Text & "', '*id_4_volantes', " & nIDTA & ")")
        PrintLine(10, "BancoDados.AtualizarDados('4_volantes', 'dMP09', '" & dMP09.Text & "', '*id_4_volantes', " & nIDTA & ")")
        PrintLine(10, "BancoDados.AtualizarDados('4_volantes', 'dMP10', '" & dMP10.Text & "', '*id_4_volantes', " & nIDTA & ")")
        PrintLine(10, "BancoDados.AtualizarDados('4_volantes', 'dMP11', '" & dMP11.Text & "', '*id_4_volantes', " & nIDTA & ")")
        PrintLine(10, "BancoDados.AtualizarDados('4_volantes', 'dMP12', '" & dMP12.Text & "', '*id_4_volantes', " & nIDTA & ")")

        PrintLine(10, "BancoDados.AtualizarDados('4_volantes', 'dMP13', '" & dMP13.Text & "', '*id_4_volantes', " & nIDTA & ")")
        PrintLine(10, "BancoDados.AtualizarDados('4_volantes', 'dMP14', '" & dMP14.Text & "', '*id_4_volantes', " & nIDTA & ")")
        PrintLine(10, "BancoDados.AtualizarDados('4_volantes', 'dMP15', '" & dMP15.Text & "', '*id_4_volantes', " & nIDTA & ")")
        PrintLine(10, "BancoDados.AtualizarDados('4_volantes', 'dMP16', '" & dMP16.Text & "', '*id_4_volantes', " & nIDTA & ")")

        PrintLine(10, "BancoDados.AtualizarDados('4_volantes', 'dNumeroAA', '" & dNumeroAA.Text & "', '*id_4_volantes', " & nIDTA & ")")
        PrintLine(10, "BancoDados.AtualizarDados('4_volantes', 'dNumeroAB', '" & dNumeroAB.Text & "', '*id_4_volantes', " & nIDTA & ")")
        PrintLine(10, "BancoDados.AtualizarDados('4_volantes', 'dNumeroBA', '" & dNumeroBA.Text & "', '*id_4_volantes', " & nIDTA & ")")
        PrintLine(10, "BancoDados.AtualizarDados('4_volantes', 'dDifNumL', '" & dDifNumL.Value & "', '*id_4_volantes', " & nIDTA & ")")
        PrintLine(10, "BancoDados.AtualizarDados('4_volantes', 'dDifNumC', '" & dDifNumC.Value & "', '*id_4_volantes', " & nIDTA & ")")

        PrintLine(10, "BancoDados.AtualizarDados('4_volantes', 'dNumeroAA2', '" & dNumeroAA2.Text & "', '*id_4_volantes', " & nIDTA & ")")
        PrintLine(10, "BancoDados.AtualizarDados('4_volantes', 'dNumeroAA3', '" & dNumeroAA3.Text & "', '*id_4_volantes', " & nIDTA & ")")
        PrintLine(10, "BancoDados.AtualizarDados('4_volantes', 'dNumeroAA4', '" & dNumeroAA4.Text & "', '*id_4_volantes', " & nIDTA & ")")
        PrintLine(10, "BancoDados.AtualizarDados('4_volantes', 'dQM', '" & dQM.Text & "', '*id_4_volantes', " & nIDTA & ")")
        PrintLine(10, "BancoDados.AtualizarDados('4_volantes', 'dQV', '" & dQV.Text & "', '*id_4_volantes', " & nIDTA & ")")

        ' Uses the same 1 or 0 conversion as the save handler.
        PrintLine(10, "BancoDados.AtualizarDados('4_volantes', 'dOrdemLinha', '" & Math.Abs(CInt(ckOrdemLinha.Checked)) & "', '*id_4_volantes', " & nIDTA & ")")

        PrintLine(10, "BancoDados.AtualizarDados('4_volantes', 'dNumeroAAE', '" & dNumeroAAE.Text & "', '*id_4_volantes', " & nIDTA & ")")
        PrintLine(10, "BancoDados.AtualizarDados('4_volantes', 'dNumeroABE', '" & dNumeroABE.Text & "', '*id_4_volantes', " & nIDTA & ")")
        PrintLine(10, "BancoDados.AtualizarDados('4_volantes', 'dNumeroBAE', '" & dNumeroBAE.Text & "', '*id_4_volantes', " & nIDTA & ")")
        ' Column dQtdLinhasE is filled from the control dQtdLinhas, the same pairing as in load
        ' and save.
        PrintLine(10, "BancoDados.AtualizarDados('4_volantes', 'dQtdLinhasE', '" & dQtdLinhas.Value & "', '*id_4_volantes', " & nIDTA & ")")
        PrintLine(10, "BancoDados.AtualizarDados('4_volantes', 'dQtdColE', '" & dQtdCol.Value & "', '*id_4_volantes', " & nIDTA & ")")

        PrintLine(10, "BancoDados.AtualizarDados('4_volantes', 'dTamCartao', '" & dTamCartao.Text & "', '*id_4_volantes', " & nIDTA & ")")
        PrintLine(10, "BancoDados.AtualizarDados('4_volantes', 'dQtdCV', '" & dQtdCV.Value & "', '*id_4_volantes', " & nIDTA & ")")

        PrintLine(10, "BancoDados.AtualizarDados('4_volantes', 'dCotasDAA', '" & dCotasDAA.Text & "', '*id_4_volantes', " & nIDTA & ")")
        PrintLine(10, "BancoDados.AtualizarDados('4_volantes', 'dCotasDAB', '" & dCotasDAB.Text & "', '*id_4_volantes', " & nIDTA & ")")
        PrintLine(10, "BancoDados.AtualizarDados('4_volantes', 'dCotasUAA', '" & dCotasUAA.Text & "', '*id_4_volantes', " & nIDTA & ")")
        PrintLine(10, "BancoDados.AtualizarDados('4_volantes', 'dCotasUAB', '" & dCotasUAB.Text & "', '*id_4_volantes', " & nIDTA & ")")
        PrintLine(10, "BancoDados.AtualizarDados('4_volantes', 'dCotasLAA', '" & dCotasLAA.Text & "', '*id_4_volantes', " & nIDTA & ")")

        PrintLine(10, "BancoDados.AtualizarDados('4_volantes', 'dMarcaAA', '" & dMarcaAA.Text & "', '*id_4_volantes', " & nIDTA & ")")
        PrintLine(10, "BancoDados.AtualizarDados('4_volantes', 'dMarcaAB', '" & dMarcaAB.Text & "', '*id_4_volantes', " & nIDTA & ")")

        PrintLine(10, "BancoDados.AtualizarDados('4_volantes', 'dTeimoAA', '" & dTeimoAA.Text & "', '*id_4_volantes', " & nIDTA & ")")
        PrintLine(10, "BancoDados.AtualizarDados('4_volantes', 'dTeimoAB', '" & dTeimoAB.Text & "', '*id_4_volantes', " & nIDTA & ")")
        PrintLine(10, "BancoDados.AtualizarDados('4_volantes', 'dTeimoOP', '" & dTeimoOP.Text & "', '*id_4_volantes', " & nIDTA & ")")

        PrintLine(10, "BancoDados.AtualizarDados('4_volantes', 'dMaxBolao', '" & dMaxBolao.Value & "', '*id_4_volantes', " & nIDTA & ")")

        PrintLine(10, "BancoDados.AtualizarDados('4_volantes', 'dInexato', '" & dInexato.Value & "', '*id_4_volantes', " & nIDTA & ")")

        ' Closing file number 10 flushes the lines and frees the number for the next click.
        FileClose(10)
    End Sub
End Class
