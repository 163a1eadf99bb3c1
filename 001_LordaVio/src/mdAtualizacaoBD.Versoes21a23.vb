' Brings the database up to versions 21, 22 and 23 in three steps that share one pattern. Each
' step reads dVersaoBD from row 1 of 4_confs and leaves if the stored number already reaches its
' target; otherwise it writes the target version and then overwrites a fixed set of rows. Steps 21
' and 23 rewrite dPadrao strings in 1_loterias_apm for rows picked by dAPM and dPrefixo, while
' step 22 sets dValorAposta for ids 1 to 8 of 1_loterias. Each step stores an absolute number, so
' they must run in ascending order: if 23 ran first, 21 and 22 would read 23 and skip. Status
' reports each stage.
Partial Module mdAtualizacaoBD
    Private Sub AttVersao21()
        Status("Verificação da atualização BD-21")

        ' Reads the stored version as text from the row whose asterisk-prefixed key column equals
        ' 1.
        Dim dVersao As String = BancoDados.PegarCampo("4_confs", "dVersaoBD", "*id_4_confs", 1, -1, True, 1)
        ' With a String on one side and an Integer on the other, VB converts the text to Double
        ' before comparing, so the test is numeric rather than textual, and text that is not a
        ' number fails the conversion. Example: a stored "22" becomes 22, which is at least 21, so
        ' this step exits at once.
        If dVersao >= 21 Then Exit Sub
        Status("Muda a versão do BD")
        ' The new version is written before any data row changes, so on later runs the check above
        ' skips this whole block.
        BancoDados.AtualizarDados("4_confs", "dVersaoBD", "21", "*id_4_confs", 1)

        Status("APM: Dia de Sorte")
        ' Here the column argument is a bare "*" and the last argument is a full parenthesized
        ' condition instead of a key value. The value carries its own single quotes because it is
        ' text, unlike the unquoted version number. Each 'dm' string has five pipe-separated
        ' fields.
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'8|0|0|7|1'", "*", "(dAPM='M:8-A:7' AND dPrefixo='dm')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'36|0|21|14|1'", "*", "(dAPM='M:9-A:7' AND dPrefixo='dm')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'120|35|63|21|1'", "*", "(dAPM='M:10-A:7' AND dPrefixo='dm')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'330|140|126|28|1'", "*", "(dAPM='M:11-A:7' AND dPrefixo='dm')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'792|350|210|35|1'", "*", "(dAPM='M:12-A:7' AND dPrefixo='dm')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'1716|700|315|42|1'", "*", "(dAPM='M:13-A:7' AND dPrefixo='dm')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'3432|1225|441|49|1'", "*", "(dAPM='M:14-A:7' AND dPrefixo='dm')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'6435|1960|588|56|1'", "*", "(dAPM='M:15-A:7' AND dPrefixo='dm')")

        ' Same M:8 to M:15 keys, now paired with A:6; the filter also requires dPrefixo='dm', so
        ' rows with other prefixes keep their values.
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'8|0|6|2|0'", "*", "(dAPM='M:8-A:6' AND dPrefixo='dm')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'36|15|18|3|0'", "*", "(dAPM='M:9-A:6' AND dPrefixo='dm')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'120|60|36|4|0'", "*", "(dAPM='M:10-A:6' AND dPrefixo='dm')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'330|150|60|5|0'", "*", "(dAPM='M:11-A:6' AND dPrefixo='dm')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'792|300|90|6|0'", "*", "(dAPM='M:12-A:6' AND dPrefixo='dm')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'1716|525|126|7|0'", "*", "(dAPM='M:13-A:6' AND dPrefixo='dm')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'3432|840|168|8|0'", "*", "(dAPM='M:14-A:6' AND dPrefixo='dm')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'6435|1260|216|9|0'", "*", "(dAPM='M:15-A:6' AND dPrefixo='dm')")

        ' Every filter in this step names a different dAPM value, so no row is written twice and
        ' these calls could run in any order.
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'8|5|3|0|0'", "*", "(dAPM='M:8-A:5' AND dPrefixo='dm')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'36|20|6|0|0'", "*", "(dAPM='M:9-A:5' AND dPrefixo='dm')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'120|50|10|0|0'", "*", "(dAPM='M:10-A:5' AND dPrefixo='dm')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'330|100|15|0|0'", "*", "(dAPM='M:11-A:5' AND dPrefixo='dm')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'792|175|21|0|0'", "*", "(dAPM='M:12-A:5' AND dPrefixo='dm')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'1716|280|28|0|0'", "*", "(dAPM='M:13-A:5' AND dPrefixo='dm')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'3432|420|36|0|0'", "*", "(dAPM='M:14-A:5' AND dPrefixo='dm')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'6435|600|45|0|0'", "*", "(dAPM='M:15-A:5' AND dPrefixo='dm')")

        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'8|4|0|0|0'", "*", "(dAPM='M:8-A:4' AND dPrefixo='dm')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'36|10|0|0|0'", "*", "(dAPM='M:9-A:4' AND dPrefixo='dm')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'120|20|0|0|0'", "*", "(dAPM='M:10-A:4' AND dPrefixo='dm')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'330|35|0|0|0'", "*", "(dAPM='M:11-A:4' AND dPrefixo='dm')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'792|56|0|0|0'", "*", "(dAPM='M:12-A:4' AND dPrefixo='dm')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'1716|84|0|0|0'", "*", "(dAPM='M:13-A:4' AND dPrefixo='dm')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'3432|120|0|0|0'", "*", "(dAPM='M:14-A:4' AND dPrefixo='dm')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'6435|165|0|0|0'", "*", "(dAPM='M:15-A:4' AND dPrefixo='dm')")

        Status("Atualização BD-21 finalizada")
    End Sub
    Private Sub AttVersao22()
        Status("Verificação da atualização BD-22")

        Dim dVersao As String = BancoDados.PegarCampo("4_confs", "dVersaoBD", "*id_4_confs", 1, -1, True, 1)
        ' A stored "21" converts to 21, which is below 22, so the block runs; a stored "22" or
        ' higher skips it.
        If dVersao >= 22 Then Exit Sub
        Status("Muda a versão do BD")
        BancoDados.AtualizarDados("4_confs", "dVersaoBD", "22", "*id_4_confs", 1)

        Status("Valores das loterias")
        ' Prices go in as quoted text with a comma as decimal separator, with one call per id from
        ' 1 to 8; rows with any other id are left unchanged.
        BancoDados.AtualizarDados("1_loterias", "dValorAposta", "'2,50'", "*id_1_loterias", 1)
        BancoDados.AtualizarDados("1_loterias", "dValorAposta", "'4,50'", "*id_1_loterias", 2)
        BancoDados.AtualizarDados("1_loterias", "dValorAposta", "'2,00'", "*id_1_loterias", 3)
        BancoDados.AtualizarDados("1_loterias", "dValorAposta", "'2,50'", "*id_1_loterias", 4)
        BancoDados.AtualizarDados("1_loterias", "dValorAposta", "'2,50'", "*id_1_loterias", 5)
        BancoDados.AtualizarDados("1_loterias", "dValorAposta", "'2,50'", "*id_1_loterias", 6)
        BancoDados.AtualizarDados("1_loterias", "dValorAposta", "'3,00'", "*id_1_loterias", 7)
        BancoDados.AtualizarDados("1_loterias", "dValorAposta", "'2,00'", "*id_1_loterias", 8)

        Status("Atualização BD-22 finalizada")
    End Sub
    Private Sub AttVersao23()
        Status("Verificação da atualização BD-23")

        Dim dVersao As String = BancoDados.PegarCampo("4_confs", "dVersaoBD", "*id_4_confs", 1, -1, True, 1)
        ' Example: a database that has just run step 22 holds "22", which is below 23, so the
        ' Lotofácil rows below are rewritten.
        If dVersao >= 23 Then Exit Sub
        Status("Muda a versão do BD")
        BancoDados.AtualizarDados("4_confs", "dVersaoBD", "23", "*id_4_confs", 1)

        Status("APM: Lotofácil")

        ' The 'lf' strings carry six pipe-separated fields, one more than the 'dm' strings of step
        ' 21. Only the M:19 and M:20 rows are rewritten, for each A value from 15 down to 11.
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'3876|1365|1820|630|60|1'", "*", "(dAPM='M:19-A:15' AND dPrefixo='lf')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'15504|6825|4550|1050|75|1'", "*", "(dAPM='M:20-A:15' AND dPrefixo='lf')")

        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'3876|1820|910|140|5|0'", "*", "(dAPM='M:19-A:14' AND dPrefixo='lf')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'15504|5460|1820|210|6|0'", "*", "(dAPM='M:20-A:14' AND dPrefixo='lf')")

        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'3876|1170|260|15|0|0'", "*", "(dAPM='M:19-A:13' AND dPrefixo='lf')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'15504|2730|455|21|0|0'", "*", "(dAPM='M:20-A:13' AND dPrefixo='lf')")

        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'3876|420|35|0|0|0'", "*", "(dAPM='M:19-A:12' AND dPrefixo='lf')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'15504|840|56|0|0|0'", "*", "(dAPM='M:20-A:12' AND dPrefixo='lf')")

        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'3876|70|0|0|0|0'", "*", "(dAPM='M:19-A:11' AND dPrefixo='lf')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'15504|126|0|0|0|0'", "*", "(dAPM='M:20-A:11' AND dPrefixo='lf')")

        Status("Atualização BD-23 finalizada")
    End Sub
End Module
