' Brings the database up to schema version 9: it reads the stored version from row 1 of 4_confs
' and returns early when that version is already 9 or higher. Otherwise it records 9 and rewrites
' rows of 4_volantes through BancoDados.AtualizarDados. AttVersao9 is the only member here, and it
' is private, so it runs only when other code in mdAtualizacaoBD calls it. Rows 5, 6, 4 and 7 get
' only a new description, while rows 1, 3 and 2 are rewritten column by column in that order.
' Status reports each stage as it starts, so the last message shown names the block that was in
' progress.
Partial Module mdAtualizacaoBD

    ''' <summary>
    ''' Each write is its own AtualizarDados call, with the table, the column, the new value, the
    ''' key column and the row id as arguments.
    ''' </summary>
    Private Sub AttVersao9()
        Status("Verificação da atualização BD-9")
        ' Reads the stored schema version back as text from 4_confs, keyed on the row whose id is
        ' 1.
        Dim vRetorna As String = BancoDados.PegarCampo("4_confs", "dVersaoBD", "*id_4_confs", 1, -1, True, 1)
        ' Comparing a String with the number 9 makes VB convert the text to a number first. A
        ' stored "10" therefore counts as 10 and exits here, where a text comparison would place
        ' "10" before "9". Text that is not a number raises an exception at this line instead of
        ' falling through. Any version of 9 or above leaves every row untouched, so repeated calls
        ' change nothing once the step has run.
        If vRetorna >= 9 Then
            Exit Sub
        End If

        Status("Muda a versão do BD")
        ' The new version is written before any volante row changes. Once this call succeeds, a
        ' later run stops at the check above even if the writes below did not all complete.
        BancoDados.AtualizarDados("4_confs", "dVersaoBD", "9", "*id_4_confs", 1)

        Status("Volante: Dupla Sena (2012)")
        ' Rows 5, 6, 4 and 7 only have their description replaced, and their other columns keep
        ' whatever values they already hold.
        BancoDados.AtualizarDados("4_volantes", "dDescricao", "Dupla Sena (2012)", "*id_4_volantes", 5)
        Status("Volante: Timemania (2012)")
        BancoDados.AtualizarDados("4_volantes", "dDescricao", "Timemania (2012)", "*id_4_volantes", 6)
        Status("Volante: Lotomania (2012)")
        BancoDados.AtualizarDados("4_volantes", "dDescricao", "Lotomania (2012)", "*id_4_volantes", 4)
        Status("Volante: Mega Sena da Virada (2012)")
        BancoDados.AtualizarDados("4_volantes", "dDescricao", "Mega Sena da Virada (2012)", "*id_4_volantes", 7)

        'lf
        'Init
        Status("Volante: Lotofácil (2014 SB)")
        ' Row 1 (prefix lf) is rewritten in full, with every layout column set explicitly, so its
        ' final state does not depend on what the row held before. The blocks for rows 3 and 2
        ' write the same column list in the same order, which keeps the three rows comparable
        ' column for column.
        BancoDados.AtualizarDados("4_volantes", "dDescricao", "Lotofácil (2014 SB)", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dPrefixo", "lf", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dQuadrosVolante", "2", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dMPLX", "1", "*id_4_volantes", 1)
        ' Values such as "1|18|" are two numbers joined by a pipe, with a trailing pipe. This row
        ' fills dMP01 to dMP09, and in the dMP06 to dMP09 run the first number stays 1 while the
        ' second climbs 74, 82, 89, 96, 100.
        BancoDados.AtualizarDados("4_volantes", "dMP01", "1|18|", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dMP02", "24|18|", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dMP03", "31|18|", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dMP04", "50|18|", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dMP05", "1|74|", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dMP06", "1|82|", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dMP07", "1|89|", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dMP08", "1|96|", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dMP09", "1|100|", "*id_4_volantes", 1)
        ' The remaining slots dMP10 to dMP16 get the two-quote value "''", the same value used
        ' below for every column this layout leaves unset. Row 3 starts it at dMP13 and row 2 at
        ' dMP14.
        BancoDados.AtualizarDados("4_volantes", "dMP10", "''", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dMP11", "''", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dMP12", "''", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dMP13", "''", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dMP14", "''", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dMP15", "''", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dMP16", "''", "*id_4_volantes", 1)
        ' dNumeroAA and dNumeroAB share the first number 62 and differ in the second (23 against
        ' 40), and dNumeroAA2 below repeats 62 with 48.
        BancoDados.AtualizarDados("4_volantes", "dNumeroAA", "62|23|", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dNumeroAB", "62|40|", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dNumeroBA", "11|22|", "*id_4_volantes", 1)
        ' dDifNumL and dDifNumC are both 5 for this row, while rows 3 and 2 use 10 for both.
        BancoDados.AtualizarDados("4_volantes", "dDifNumL", "5", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dDifNumC", "5", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dNumeroAA2", "62|48|", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dNumeroAA3", "''", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dNumeroAA4", "''", "*id_4_volantes", 1)
        ' dQM starts with 3|2 in all three full rewrites, and dQV starts with 4 in each, with a
        ' second number of 3 here and 2 for rows 3 and 2.
        BancoDados.AtualizarDados("4_volantes", "dQM", "3|2", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dQV", "4|3", "*id_4_volantes", 1)
        ' dOrdemLinha is 0 for this row and 1 for rows 3 and 2.
        BancoDados.AtualizarDados("4_volantes", "dOrdemLinha", "0", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dNumeroAAE", "''", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dNumeroABE", "''", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dNumeroBAE", "''", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dQtdLinhasE", "1", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dQtdColE", "1", "*id_4_volantes", 1)
        ' dTamCartao and dQtdCV take the same values, 83|140| and 2, in all three full rewrites.
        BancoDados.AtualizarDados("4_volantes", "dTamCartao", "83|140|", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dQtdCV", "2", "*id_4_volantes", 1)
        ' All five dCotas columns are blanked for this row and for row 3; only row 2 gives them
        ' values.
        BancoDados.AtualizarDados("4_volantes", "dCotasDAA", "''", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dCotasDAB", "''", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dCotasUAA", "''", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dCotasUAB", "''", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dCotasLAA", "''", "*id_4_volantes", 1)
        ' dMarcaAA/AB share the second number 74 and dTeimoAA/AB share 89, matching the second
        ' numbers of dMP05 and dMP07 of this row.
        BancoDados.AtualizarDados("4_volantes", "dMarcaAA", "11|74|", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dMarcaAB", "50|74|", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dTeimoAA", "11|89|", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dTeimoAB", "50|89|", "*id_4_volantes", 1)
        ' dTeimoOP lists four numbers, each a multiple of 3: 3, 6, 9 and 12.
        BancoDados.AtualizarDados("4_volantes", "dTeimoOP", "3|6|9|12", "*id_4_volantes", 1)

        'quina
        'Init
        Status("Volante: Quina (2014 SB)")
        ' Row 3 (prefix qn) gets the same column sequence as row 1, but with its own values.
        BancoDados.AtualizarDados("4_volantes", "dDescricao", "Quina (2014 SB)", "*id_4_volantes", 3)
        BancoDados.AtualizarDados("4_volantes", "dPrefixo", "qn", "*id_4_volantes", 3)
        BancoDados.AtualizarDados("4_volantes", "dQuadrosVolante", "2", "*id_4_volantes", 3)
        BancoDados.AtualizarDados("4_volantes", "dMPLX", "1", "*id_4_volantes", 3)
        BancoDados.AtualizarDados("4_volantes", "dMP01", "1|18|", "*id_4_volantes", 3)
        BancoDados.AtualizarDados("4_volantes", "dMP02", "5|18|", "*id_4_volantes", 3)
        BancoDados.AtualizarDados("4_volantes", "dMP03", "18|18|", "*id_4_volantes", 3)
        BancoDados.AtualizarDados("4_volantes", "dMP04", "31|18|", "*id_4_volantes", 3)
        BancoDados.AtualizarDados("4_volantes", "dMP05", "37|18|", "*id_4_volantes", 3)
        BancoDados.AtualizarDados("4_volantes", "dMP06", "1|86|", "*id_4_volantes", 3)
        BancoDados.AtualizarDados("4_volantes", "dMP07", "1|95|", "*id_4_volantes", 3)
        BancoDados.AtualizarDados("4_volantes", "dMP08", "1|104|", "*id_4_volantes", 3)
        BancoDados.AtualizarDados("4_volantes", "dMP09", "1|112|", "*id_4_volantes", 3)
        BancoDados.AtualizarDados("4_volantes", "dMP10", "1|116|", "*id_4_volantes", 3)
        ' As in row 2, the last filled slots dMP11 and dMP12 carry second numbers 48 and 80, below
        ' dMP06's 86, so the dMP slots are not sorted by their second number.
        BancoDados.AtualizarDados("4_volantes", "dMP11", "1|48|", "*id_4_volantes", 3)
        BancoDados.AtualizarDados("4_volantes", "dMP12", "1|80|", "*id_4_volantes", 3)
        BancoDados.AtualizarDados("4_volantes", "dMP13", "''", "*id_4_volantes", 3)
        BancoDados.AtualizarDados("4_volantes", "dMP14", "''", "*id_4_volantes", 3)
        BancoDados.AtualizarDados("4_volantes", "dMP15", "''", "*id_4_volantes", 3)
        BancoDados.AtualizarDados("4_volantes", "dMP16", "''", "*id_4_volantes", 3)
        BancoDados.AtualizarDados("4_volantes", "dNumeroAA", "12|22|", "*id_4_volantes", 3)
        BancoDados.AtualizarDados("4_volantes", "dNumeroAB", "69|22|", "*id_4_volantes", 3)
        BancoDados.AtualizarDados("4_volantes", "dNumeroBA", "12|45|", "*id_4_volantes", 3)
        BancoDados.AtualizarDados("4_volantes", "dDifNumL", "10", "*id_4_volantes", 3)
        BancoDados.AtualizarDados("4_volantes", "dDifNumC", "10", "*id_4_volantes", 3)
        BancoDados.AtualizarDados("4_volantes", "dNumeroAA2", "12|53|", "*id_4_volantes", 3)
        BancoDados.AtualizarDados("4_volantes", "dNumeroAA3", "''", "*id_4_volantes", 3)
        BancoDados.AtualizarDados("4_volantes", "dNumeroAA4", "''", "*id_4_volantes", 3)
        BancoDados.AtualizarDados("4_volantes", "dQM", "3|2|", "*id_4_volantes", 3)
        BancoDados.AtualizarDados("4_volantes", "dQV", "4|2|", "*id_4_volantes", 3)
        BancoDados.AtualizarDados("4_volantes", "dOrdemLinha", "1", "*id_4_volantes", 3)
        BancoDados.AtualizarDados("4_volantes", "dNumeroAAE", "''", "*id_4_volantes", 3)
        BancoDados.AtualizarDados("4_volantes", "dNumeroABE", "''", "*id_4_volantes", 3)
        BancoDados.AtualizarDados("4_volantes", "dNumeroBAE", "''", "*id_4_volantes", 3)
        BancoDados.AtualizarDados("4_volantes", "dQtdLinhasE", "1", "*id_4_volantes", 3)
        BancoDados.AtualizarDados("4_volantes", "dQtdColE", "1", "*id_4_volantes", 3)
        BancoDados.AtualizarDados("4_volantes", "dTamCartao", "83|140|", "*id_4_volantes", 3)
        BancoDados.AtualizarDados("4_volantes", "dQtdCV", "2", "*id_4_volantes", 3)
        BancoDados.AtualizarDados("4_volantes", "dCotasDAA", "''", "*id_4_volantes", 3)
        BancoDados.AtualizarDados("4_volantes", "dCotasDAB", "''", "*id_4_volantes", 3)
        BancoDados.AtualizarDados("4_volantes", "dCotasUAA", "''", "*id_4_volantes", 3)
        BancoDados.AtualizarDados("4_volantes", "dCotasUAB", "''", "*id_4_volantes", 3)
        BancoDados.AtualizarDados("4_volantes", "dCotasLAA", "''", "*id_4_volantes", 3)
        ' dMarcaAA/AB share 86, matching dMP06, and dTeimoAA/AB share 104, matching dMP08; these
        ' four values are written without a trailing pipe.
        BancoDados.AtualizarDados("4_volantes", "dMarcaAA", "12|86", "*id_4_volantes", 3)
        BancoDados.AtualizarDados("4_volantes", "dMarcaAB", "25|86", "*id_4_volantes", 3)
        BancoDados.AtualizarDados("4_volantes", "dTeimoAA", "18|104", "*id_4_volantes", 3)
        BancoDados.AtualizarDados("4_volantes", "dTeimoAB", "69|104", "*id_4_volantes", 3)
        ' dTeimoOP here has five numbers: 3, 6, 12, 18 and 24.
        BancoDados.AtualizarDados("4_volantes", "dTeimoOP", "3|6|12|18|24", "*id_4_volantes", 3)

        'ms
        'Init
        Status("Volante: Mega Sena (2014)")
        ' Row 2 (prefix ms) is written last and is the only one of the three full rewrites that
        ' gives the dCotas columns values.
        BancoDados.AtualizarDados("4_volantes", "dDescricao", "Mega Sena (2014)", "*id_4_volantes", 2)
        BancoDados.AtualizarDados("4_volantes", "dPrefixo", "ms", "*id_4_volantes", 2)
        BancoDados.AtualizarDados("4_volantes", "dQuadrosVolante", "2", "*id_4_volantes", 2)
        BancoDados.AtualizarDados("4_volantes", "dMPLX", "1", "*id_4_volantes", 2)
        BancoDados.AtualizarDados("4_volantes", "dMP01", "1|18|", "*id_4_volantes", 2)
        BancoDados.AtualizarDados("4_volantes", "dMP02", "5|18|", "*id_4_volantes", 2)
        BancoDados.AtualizarDados("4_volantes", "dMP03", "11|18|", "*id_4_volantes", 2)
        BancoDados.AtualizarDados("4_volantes", "dMP04", "18|18|", "*id_4_volantes", 2)
        BancoDados.AtualizarDados("4_volantes", "dMP05", "31|18|", "*id_4_volantes", 2)
        BancoDados.AtualizarDados("4_volantes", "dMP06", "1|74|", "*id_4_volantes", 2)
        BancoDados.AtualizarDados("4_volantes", "dMP07", "1|83|", "*id_4_volantes", 2)
        BancoDados.AtualizarDados("4_volantes", "dMP08", "1|93|", "*id_4_volantes", 2)
        BancoDados.AtualizarDados("4_volantes", "dMP09", "1|103|", "*id_4_volantes", 2)
        BancoDados.AtualizarDados("4_volantes", "dMP10", "1|107|", "*id_4_volantes", 2)
        BancoDados.AtualizarDados("4_volantes", "dMP11", "1|110|", "*id_4_volantes", 2)
        ' This row fills dMP01 to dMP13, the most of the three rewrites; row 1 fills nine slots
        ' and row 3 fills twelve.
        BancoDados.AtualizarDados("4_volantes", "dMP12", "1|41|", "*id_4_volantes", 2)
        BancoDados.AtualizarDados("4_volantes", "dMP13", "1|66|", "*id_4_volantes", 2)
        BancoDados.AtualizarDados("4_volantes", "dMP14", "''", "*id_4_volantes", 2)
        BancoDados.AtualizarDados("4_volantes", "dMP15", "''", "*id_4_volantes", 2)
        BancoDados.AtualizarDados("4_volantes", "dMP16", "''", "*id_4_volantes", 2)
        BancoDados.AtualizarDados("4_volantes", "dNumeroAA", "11|21|", "*id_4_volantes", 2)
        BancoDados.AtualizarDados("4_volantes", "dNumeroAB", "69|21|", "*id_4_volantes", 2)
        BancoDados.AtualizarDados("4_volantes", "dNumeroBA", "11|38|", "*id_4_volantes", 2)
        BancoDados.AtualizarDados("4_volantes", "dDifNumL", "10", "*id_4_volantes", 2)
        BancoDados.AtualizarDados("4_volantes", "dDifNumC", "10", "*id_4_volantes", 2)
        BancoDados.AtualizarDados("4_volantes", "dNumeroAA2", "11|46|", "*id_4_volantes", 2)
        BancoDados.AtualizarDados("4_volantes", "dNumeroAA3", "''", "*id_4_volantes", 2)
        BancoDados.AtualizarDados("4_volantes", "dNumeroAA4", "''", "*id_4_volantes", 2)
        BancoDados.AtualizarDados("4_volantes", "dQM", "3|2", "*id_4_volantes", 2)
        BancoDados.AtualizarDados("4_volantes", "dQV", "4|2", "*id_4_volantes", 2)
        BancoDados.AtualizarDados("4_volantes", "dOrdemLinha", "1", "*id_4_volantes", 2)
        BancoDados.AtualizarDados("4_volantes", "dNumeroAAE", "''", "*id_4_volantes", 2)
        BancoDados.AtualizarDados("4_volantes", "dNumeroABE", "''", "*id_4_volantes", 2)
        BancoDados.AtualizarDados("4_volantes", "dNumeroBAE", "''", "*id_4_volantes", 2)
        BancoDados.AtualizarDados("4_volantes", "dQtdLinhasE", "1", "*id_4_volantes", 2)
        BancoDados.AtualizarDados("4_volantes", "dQtdColE", "1", "*id_4_volantes", 2)
        BancoDados.AtualizarDados("4_volantes", "dTamCartao", "83|140|", "*id_4_volantes", 2)
        BancoDados.AtualizarDados("4_volantes", "dQtdCV", "2", "*id_4_volantes", 2)
        ' The dCotas pairs reuse the second numbers 103, 107 and 110 from dMP09, dMP10 and dMP11.
        ' Both the D and U pairs take first numbers 11 and 63, and LAA takes 11.
        BancoDados.AtualizarDados("4_volantes", "dCotasDAA", "11|103|", "*id_4_volantes", 2)
        BancoDados.AtualizarDados("4_volantes", "dCotasDAB", "63|103|", "*id_4_volantes", 2)
        BancoDados.AtualizarDados("4_volantes", "dCotasUAA", "11|107|", "*id_4_volantes", 2)
        BancoDados.AtualizarDados("4_volantes", "dCotasUAB", "63|107|", "*id_4_volantes", 2)
        BancoDados.AtualizarDados("4_volantes", "dCotasLAA", "11|110|", "*id_4_volantes", 2)
        ' dMarcaAA/AB share 74, like dMP06, and dTeimoAA/AB share 93, like dMP08.
        BancoDados.AtualizarDados("4_volantes", "dMarcaAA", "12|74", "*id_4_volantes", 2)
        BancoDados.AtualizarDados("4_volantes", "dMarcaAB", "69|74", "*id_4_volantes", 2)
        BancoDados.AtualizarDados("4_volantes", "dTeimoAA", "12|93", "*id_4_volantes", 2)
        BancoDados.AtualizarDados("4_volantes", "dTeimoAB", "37|93", "*id_4_volantes", 2)
        ' dTeimoOP here holds three numbers, each double the one before: 2, 4 and 8.
        BancoDados.AtualizarDados("4_volantes", "dTeimoOP", "2|4|8", "*id_4_volantes", 2)

        ' Reached only when the version check let the method through, so an early exit shows no
        ' closing message.
        Status("Atualização BD-9 finalizada")
    End Sub

End Module
