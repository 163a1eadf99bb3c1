' Applies two sequential database upgrades. Each one is guarded by the version number stored in
' dVersaoBD of row 1 of 4_confs. Each routine reads that value and returns at once if the database
' is already at or above its target. Otherwise it writes the new version and runs its changes
' through the BancoDados helpers. Version 18 adds a second info-file column to lotteries,
' registers lottery 8 with prefix dm, adds dInexato to volantes, builds volante 9 field by field
' and seeds 32 APM rows for prefix dm. Version 19 adjusts volantes 8 and 6, and it must be called
' after version 18.
Partial Module mdAtualizacaoBD
    ''' <summary>
    ''' Adds lottery 8, its volante 9 and its APM rows, then sets CMDConfig. Every step after the
    ''' version check runs only when the stored version is below 18.
    ''' </summary>
    Private Sub AttVersao18()
        'Alteração: criação do volante diadesorte-mes

        '### Verificação da versão
        Status("Verificação da atualização BD-18")
        ' versaoBD is a String but is compared with the integer 18 below, so VB converts it to a
        ' number for the test. A stored "17" continues; "18" or "19" returns.
        Dim versaoBD As String = BancoDados.PegarCampo("4_confs", "dVersaoBD", "*id_4_confs", 1, -1, True, 1)
        If versaoBD >= 18 Then Exit Sub
        Status("Muda a versão do BD")
        ' The new version is written before any of the changes below, so once this line has run, a
        ' later call of this routine stops at the check above.
        BancoDados.AtualizarDados("4_confs", "dVersaoBD", "18", "*id_4_confs", 1)

        '### Cria o campo com nome de outro arquivo de informações para loterias.
        Status("Cria o campo do arquivo de informações 2")
        ' The column has to exist before the update below and before the insert that writes
        ' dArqLoteria2 for lottery 8.
        BancoDados.CriarCampo("1_loterias", "dArqLoteria2", "string")

        '### Adiciona o campo 2 na loteria timemania.
        BancoDados.AtualizarDados("1_loterias", "dArqLoteria2", "timemania-time", "*id_1_loterias", 7)


        '### Cadastro da loteria
        Status("Nova loteria")
        ' Columns and values are matched by position, 14 names to 14 values, so adding a column
        ' means adding a value at the same place. The prefix 'dm' is the key later reused for
        ' volante 9 and the APM rows. dQtdMarcarMax 15 equals the upper bound of the outer APM
        ' loop, and dQtdMarcar 7 equals the upper bound of the inner one.
        BancoDados.InserirDados("1_loterias", "*id_1_loterias, status, dtcad, dDescricao, dPrefixo, dValorAposta, dQtdNumeros, dQtdMarcar, dQtdMarcarMax, dMaxPremio, dMinPremio, dPremioZero, dArqLoteria, dArqLoteria2", "8,'1','20/05/2018','Dia de Sorte','dm','2,00','31','7','15','7','4','0','diadesorte','diadesorte-mes'")

        '### Dia de Sorte (2018)
        Status("Ajuste dos volantes")
        ' Adds dInexato and sets "0" on volantes 1 through 7 one by one. Volante 9 gets "1" at the
        ' end of its setup, and id 8 is set to "0" only by AttVersao19.
        BancoDados.CriarCampo("4_volantes", "dInexato", "String")
        BancoDados.AtualizarDados("4_volantes", "dInexato", "0", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dInexato", "0", "*id_4_volantes", 2)
        BancoDados.AtualizarDados("4_volantes", "dInexato", "0", "*id_4_volantes", 3)
        BancoDados.AtualizarDados("4_volantes", "dInexato", "0", "*id_4_volantes", 4)
        BancoDados.AtualizarDados("4_volantes", "dInexato", "0", "*id_4_volantes", 5)
        BancoDados.AtualizarDados("4_volantes", "dInexato", "0", "*id_4_volantes", 6)
        BancoDados.AtualizarDados("4_volantes", "dInexato", "0", "*id_4_volantes", 7)

        '### Cadastro do volante
        Status("Volante: Dia de Sorte (2018)")
        ' The insert only creates row 9 with id, date and status. Every other column is filled by
        ' the single-field updates that follow, all keyed on id 9, so this insert must come first.
        BancoDados.InserirDados("4_volantes", "*id_4_volantes, dtcad, status", "9, '20/05/2018', '1'")
        BancoDados.AtualizarDados("4_volantes", "dDescricao", "Dia de Sorte (2018)", "*id_4_volantes", 9)
        BancoDados.AtualizarDados("4_volantes", "dPrefixo", "dm", "*id_4_volantes", 9)
        BancoDados.AtualizarDados("4_volantes", "dQuadrosVolante", "3", "*id_4_volantes", 9)
        BancoDados.AtualizarDados("4_volantes", "dMPLX", "1", "*id_4_volantes", 9)
        ' dMP01 to dMP14 are stored as pipe-separated number pairs in text form, while dMP15 and
        ' dMP16 receive the text "''" instead of a pair.
        BancoDados.AtualizarDados("4_volantes", "dMP01", "1|34", "*id_4_volantes", 9)
        BancoDados.AtualizarDados("4_volantes", "dMP02", "1|64", "*id_4_volantes", 9)
        BancoDados.AtualizarDados("4_volantes", "dMP03", "1|96", "*id_4_volantes", 9)
        BancoDados.AtualizarDados("4_volantes", "dMP04", "1|135", "*id_4_volantes", 9)
        BancoDados.AtualizarDados("4_volantes", "dMP05", "1|144", "*id_4_volantes", 9)
        BancoDados.AtualizarDados("4_volantes", "dMP06", "1|152", "*id_4_volantes", 9)
        BancoDados.AtualizarDados("4_volantes", "dMP07", "1|158", "*id_4_volantes", 9)
        BancoDados.AtualizarDados("4_volantes", "dMP08", "1|162", "*id_4_volantes", 9)
        BancoDados.AtualizarDados("4_volantes", "dMP09", "6|34", "*id_4_volantes", 9)
        BancoDados.AtualizarDados("4_volantes", "dMP10", "25|34", "*id_4_volantes", 9)
        BancoDados.AtualizarDados("4_volantes", "dMP11", "31|34", "*id_4_volantes", 9)
        BancoDados.AtualizarDados("4_volantes", "dMP12", "37|34", "*id_4_volantes", 9)
        BancoDados.AtualizarDados("4_volantes", "dMP13", "63|34", "*id_4_volantes", 9)
        BancoDados.AtualizarDados("4_volantes", "dMP14", "1|128", "*id_4_volantes", 9)
        BancoDados.AtualizarDados("4_volantes", "dMP15", "''", "*id_4_volantes", 9)
        BancoDados.AtualizarDados("4_volantes", "dMP16", "''", "*id_4_volantes", 9)
        ' The dNumero fields follow the same pipe-separated pair format. dNumeroAA4 gets "''" like
        ' the unused dMP fields.
        BancoDados.AtualizarDados("4_volantes", "dNumeroAA", "6|41", "*id_4_volantes", 9)
        BancoDados.AtualizarDados("4_volantes", "dNumeroAB", "63|41", "*id_4_volantes", 9)
        BancoDados.AtualizarDados("4_volantes", "dNumeroBA", "6|51", "*id_4_volantes", 9)
        BancoDados.AtualizarDados("4_volantes", "dDifNumL", "10", "*id_4_volantes", 9)
        BancoDados.AtualizarDados("4_volantes", "dDifNumC", "10", "*id_4_volantes", 9)
        BancoDados.AtualizarDados("4_volantes", "dNumeroAA2", "6|73", "*id_4_volantes", 9)
        BancoDados.AtualizarDados("4_volantes", "dNumeroAA3", "6|105", "*id_4_volantes", 9)
        BancoDados.AtualizarDados("4_volantes", "dNumeroAA4", "''", "*id_4_volantes", 9)
        BancoDados.AtualizarDados("4_volantes", "dQM", "4|2", "*id_4_volantes", 9)
        BancoDados.AtualizarDados("4_volantes", "dQV", "4|2", "*id_4_volantes", 9)
        BancoDados.AtualizarDados("4_volantes", "dOrdemLinha", "1", "*id_4_volantes", 9)
        BancoDados.AtualizarDados("4_volantes", "dNumeroAAE", "6|57", "*id_4_volantes", 9)
        BancoDados.AtualizarDados("4_volantes", "dNumeroABE", "69|57", "*id_4_volantes", 9)
        BancoDados.AtualizarDados("4_volantes", "dNumeroBAE", "6|60", "*id_4_volantes", 9)
        BancoDados.AtualizarDados("4_volantes", "dQtdLinhasE", "2", "*id_4_volantes", 9)
        BancoDados.AtualizarDados("4_volantes", "dQtdColE", "6", "*id_4_volantes", 9)
        BancoDados.AtualizarDados("4_volantes", "dTamCartao", "82|187", "*id_4_volantes", 9)
        BancoDados.AtualizarDados("4_volantes", "dQtdCV", "1", "*id_4_volantes", 9)
        BancoDados.AtualizarDados("4_volantes", "dCotasDAA", "6|158", "*id_4_volantes", 9)
        BancoDados.AtualizarDados("4_volantes", "dCotasDAB", "37|158", "*id_4_volantes", 9)
        BancoDados.AtualizarDados("4_volantes", "dCotasUAA", "6|162", "*id_4_volantes", 9)
        BancoDados.AtualizarDados("4_volantes", "dCotasUAB", "62|162", "*id_4_volantes", 9)
        BancoDados.AtualizarDados("4_volantes", "dCotasLAA", "''", "*id_4_volantes", 9)
        BancoDados.AtualizarDados("4_volantes", "dMarcaAA", "6|135", "*id_4_volantes", 9)
        BancoDados.AtualizarDados("4_volantes", "dMarcaAB", "56|135", "*id_4_volantes", 9)
        BancoDados.AtualizarDados("4_volantes", "dTeimoAA", "6|152", "*id_4_volantes", 9)
        BancoDados.AtualizarDados("4_volantes", "dTeimoAB", "41|152", "*id_4_volantes", 9)
        ' Unlike the pair fields around it, dTeimoOP holds four pipe-separated values.
        BancoDados.AtualizarDados("4_volantes", "dTeimoOP", "3|6|9|12", "*id_4_volantes", 9)
        BancoDados.AtualizarDados("4_volantes", "dMaxBolao", "60", "*id_4_volantes", 9)
        BancoDados.AtualizarDados("4_volantes", "dInexato", "1", "*id_4_volantes", 9)

        '### APM:
        Status("APM: Dia de Sorte")
        ' PegarID's result is only the base. idAPM is incremented before each insert, so the first
        ' row gets that value plus one and the 32 rows take consecutive ids.
        Dim idAPM As Integer = BancoDados.PegarID("1_loterias_apm", "id_1_loterias_apm")
        ' Outer i runs 8 to 15 and inner j runs 4 to 7, giving 8 × 4 = 32 rows. For i = 10 and j =
        ' 6 the stored dAPM text is 'M:10-A:6'.
        For i = 8 To 15 Step 1
            For j = 4 To 7 Step 1
                idAPM += 1
                ' dPadrao starts empty and is filled by the updates below. dtcad comes from
                ' Date.Now turned into text by concatenation, so its format follows the current
                ' culture, unlike the fixed '20/05/2018' used elsewhere.
                BancoDados.InserirDados("1_loterias_apm", "*id_1_loterias_apm, dtcad, status, dAPM, dPadrao, dPrefixo", idAPM & ",'" & Date.Now & "','1','M:" & i & "-A:" & j & "','','dm'")
            Next
        Next
        ' Each update finds its row by the exact dAPM text built in the loop plus prefix 'dm', so
        ' changing that format in the insert would make these conditions match nothing. Values
        ' here are passed already wrapped in single quotes, unlike the id-keyed updates above. The
        ' first field depends on M alone (8, 36, 120 … 6435 for M:8 to M:15) and repeats in all
        ' four A groups. The last field is 1 only for A:7.
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'8|0|7|1'", "*", "(dAPM='M:8-A:7' AND dPrefixo='dm')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'36|0|14|1'", "*", "(dAPM='M:9-A:7' AND dPrefixo='dm')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'120|35|21|1'", "*", "(dAPM='M:10-A:7' AND dPrefixo='dm')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'330|140|28|1'", "*", "(dAPM='M:11-A:7' AND dPrefixo='dm')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'792|350|35|1'", "*", "(dAPM='M:12-A:7' AND dPrefixo='dm')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'1716|700|42|1'", "*", "(dAPM='M:13-A:7' AND dPrefixo='dm')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'3432|1225|49|1'", "*", "(dAPM='M:14-A:7' AND dPrefixo='dm')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'6435|1960|56|1'", "*", "(dAPM='M:15-A:7' AND dPrefixo='dm')")
        ' For A:6 the first three fields grow with M and the last is 0.
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'8|0|2|0'", "*", "(dAPM='M:8-A:6' AND dPrefixo='dm')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'36|15|3|0'", "*", "(dAPM='M:9-A:6' AND dPrefixo='dm')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'120|60|4|0'", "*", "(dAPM='M:10-A:6' AND dPrefixo='dm')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'330|150|5|0'", "*", "(dAPM='M:11-A:6' AND dPrefixo='dm')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'792|300|6|0'", "*", "(dAPM='M:12-A:6' AND dPrefixo='dm')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'1716|525|7|0'", "*", "(dAPM='M:13-A:6' AND dPrefixo='dm')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'3432|840|8|0'", "*", "(dAPM='M:14-A:6' AND dPrefixo='dm')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'6435|1260|9|0'", "*", "(dAPM='M:15-A:6' AND dPrefixo='dm')")
        ' For A:5 and A:4 the third and fourth fields are 0 in every row, and only the second
        ' field varies with M.
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'8|5|0|0'", "*", "(dAPM='M:8-A:5' AND dPrefixo='dm')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'36|20|0|0'", "*", "(dAPM='M:9-A:5' AND dPrefixo='dm')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'120|50|0|0'", "*", "(dAPM='M:10-A:5' AND dPrefixo='dm')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'330|100|0|0'", "*", "(dAPM='M:11-A:5' AND dPrefixo='dm')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'792|175|0|0'", "*", "(dAPM='M:12-A:5' AND dPrefixo='dm')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'1716|280|0|0'", "*", "(dAPM='M:13-A:5' AND dPrefixo='dm')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'3432|420|0|0'", "*", "(dAPM='M:14-A:5' AND dPrefixo='dm')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'6435|600|0|0'", "*", "(dAPM='M:15-A:5' AND dPrefixo='dm')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'8|4|0|0'", "*", "(dAPM='M:8-A:4' AND dPrefixo='dm')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'36|10|0|0'", "*", "(dAPM='M:9-A:4' AND dPrefixo='dm')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'120|20|0|0'", "*", "(dAPM='M:10-A:4' AND dPrefixo='dm')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'330|35|0|0'", "*", "(dAPM='M:11-A:4' AND dPrefixo='dm')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'792|56|0|0'", "*", "(dAPM='M:12-A:4' AND dPrefixo='dm')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'1716|84|0|0'", "*", "(dAPM='M:13-A:4' AND dPrefixo='dm')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'3432|120|0|0'", "*", "(dAPM='M:14-A:4' AND dPrefixo='dm')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'6435|165|0|0'", "*", "(dAPM='M:15-A:4' AND dPrefixo='dm')")


        ' Reached only when the upgrade ran through, not when the version check exits early.
        CMDConfig = True
        Status("Atualização BD-18 finalizada")

    End Sub
    ''' <summary>
    ''' Must be called after AttVersao18. This routine stores 19, and from then on AttVersao18's own
    ''' check (19 &gt;= 18) would return without creating lottery 8, volante 9 or the APM rows.
    ''' </summary>
    Private Sub AttVersao19()
        'Alteração: Dia de Sorte (2018) volante vinculado
        '1 numero incorreto

        '### Verificação da versão
        Status("Verificação da atualização BD-19")
        ' Same check as in version 18: a stored 18 proceeds, while 19 or higher returns.
        Dim versaoBD As String = BancoDados.PegarCampo("4_confs", "dVersaoBD", "*id_4_confs", 1, -1, True, 1)
        If versaoBD >= 19 Then Exit Sub
        Status("Muda a versão do BD")
        ' As in version 18, the version is recorded before the volante changes below.
        BancoDados.AtualizarDados("4_confs", "dVersaoBD", "19", "*id_4_confs", 1)

        '### Dia de Sorte (2018)
        Status("Ajuste dos volantes")
        ' Repeats the CriarCampo call from version 18, then sets dInexato to "0" for id 8, the id
        ' between the 1 to 7 range and volante 9 that the earlier updates did not cover.
        BancoDados.CriarCampo("4_volantes", "dInexato", "String")
        BancoDados.AtualizarDados("4_volantes", "dInexato", "0", "*id_4_volantes", 8)
        ' Only volante 6 changes here. The stored text keeps a trailing pipe after the pair.
        BancoDados.AtualizarDados("4_volantes", "dNumeroBA", "13|51|", "*id_4_volantes", 6)

        Status("Atualização BD-19 finalizada")
    End Sub
End Module
