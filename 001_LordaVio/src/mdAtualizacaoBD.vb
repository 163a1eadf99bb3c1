' Brings an older database up to the current layout one numbered step at a time, reporting
' progress on a label supplied by the caller. AtualizacaoInternaBD stores that label in a module
' field, then calls the steps in ascending order. Each step reads dVersaoBD from row 1 of 4_confs
' and returns early when the database is already at or past its number; otherwise it writes its
' own number and then changes columns and rows through BancoDados. Because each step reads the
' version again, a database at any version resumes at the next step up. Several steps empty all or
' part of 1_concursos and set CMDConfig to True.
Partial Module mdAtualizacaoBD

    ''' <summary>
    ''' Shared between AtualizacaoInternaBD, which assigns it, and Status, which writes to it. It
    ''' stays Nothing until the first call to AtualizacaoInternaBD.
    ''' </summary>
    Private lStatus As Label

    ''' <summary>
    ''' Runs the whole upgrade on the calling thread and returns only after every step has either
    ''' run or skipped itself. Only the reference to the label is kept; the label's own properties
    ''' are not touched here.
    ''' </summary>
    Public Sub AtualizacaoInternaBD(ByRef StatusAtt As Label)

        ' This must come before the first step, because each step starts with a Status call that
        ' writes to this label.
        lStatus = StatusAtt

        ' The order matters: each step relies on columns and rows created by the steps before it.
        ' Every step is called unconditionally and decides for itself, from the stored version,
        ' whether it has work to do.
        Call AttVersao1()
        Call AttVersao2()
        Call AttVersao3()
        Call AttVersao4()
        Call AttVersao5()
        Call AttVersao6()
        Call AttVersao7()
        Call AttVersao9()
        Call AttVersao10()
        Call AttVersao11()
        Call AttVersao12()
        Call AttVersao13()
        Call AttVersao14()
        Call AttVersao17()
        Call AttVersao18()
        Call AttVersao19()
        Call AttVersao20()
        Call AttVersao21()
        Call AttVersao22()
        Call AttVersao23()

    End Sub

    ''' <summary>
    ''' Shows one progress message. Application.DoEvents lets the window handle its pending
    ''' messages, so the new text is painted between the long, synchronous database calls. If
    ''' lStatus has not been set by AtualizacaoInternaBD, the first call raises a
    ''' NullReferenceException.
    ''' </summary>
    Public Sub Status(ByVal S As String)
        lStatus.Text = S
        Application.DoEvents()
    End Sub

#Region "Versoes"
    ''' <summary>
    ''' First step. It adds the dVersaoBD column itself, along with new volante columns, and then
    ''' inserts volante 7, renames volantes 1 to 6 and empties 1_concursos.
    ''' </summary>
    Private Sub AttVersao1()

        Status("Verificação da atualização BD-1")
        ' Reads dVersaoBD from the 4_confs row whose key is 1. Every step repeats this read with
        ' the same arguments, so it sees the number written by the step before it in the same run.
        Dim DBV As String = BancoDados.PegarCampo("4_confs",
                                                  "dVersaoBD",
                                                  "*id_4_confs",
                                                  1, -1, True, 1)

        ' Unlike the later steps, this one tests for blank text rather than comparing a number. It
        ' therefore runs only when dVersaoBD holds nothing, and any non-blank value skips it.
        If DBV <> "" Then Exit Sub

        ' The version is written before the changes below, once its column exists. If a later call
        ' in this step fails, the next start-up reads the new number and does not repeat the step.
        ' Every step follows this same order.
        Status("Cria os novos campos para os volantes")
        ' The column has to exist before the version is written into it just below, and before any
        ' later step reads it.
        BancoDados.CriarCampo("4_confs",
                              "dVersaoBD",
                              "String")

        Status("Muda a versão do BD")
        BancoDados.AtualizarDados("4_confs",
                                  "dVersaoBD",
                                  "1",
                                  "*id_4_confs",
                                  1)

        ' The four dMP columns and the five dCotas columns are created before the insert further
        ' down, because that insert's column list names all of them.
        BancoDados.CriarCampo("4_volantes",
                              "dMP13",
                              "String")
        BancoDados.CriarCampo("4_volantes",
                              "dMP14",
                              "String")
        BancoDados.CriarCampo("4_volantes",
                              "dMP15",
                              "String")
        BancoDados.CriarCampo("4_volantes",
                              "dMP16",
                              "String")

        BancoDados.CriarCampo("4_volantes",
                              "dCotasDAA",
                              "String")
        BancoDados.CriarCampo("4_volantes",
                              "dCotasDAB",
                              "String")
        BancoDados.CriarCampo("4_volantes",
                              "dCotasUAA",
                              "String")
        BancoDados.CriarCampo("4_volantes",
                              "dCotasUAB",
                              "String")
        BancoDados.CriarCampo("4_volantes",
                              "dCotasLAA",
                              "String")

        ' Inserts volante 7 with a single call that lists every column value explicitly.
        Status("Insere o novo volante da Mega Sena da Virada")

        ' C and V are matched by position: the n-th value in V goes into the n-th column in C, so
        ' adding or removing a column means changing both strings in the same place. The list
        ' includes dMPJogo, which AttVersao3 later drops, so this insert has to run before that
        ' step.
        Dim C As String = "*id_4_volantes,dtcad,status,dDescricao,dPrefixo,dQuadrosVolante,dMPJogo,dMPLX,dMP01,dMP02,dMP03,dMP04,dMP05,dMP06,dMP07,dMP08,dMP09,dMP10,dMP11,dMP12,dMP13,dMP14,dMP15,dMP16,dNumeroAA,dNumeroAB,dNumeroBA,dDifNumL,dDifNumC,dNumeroAA2,dNumeroAA3,dNumeroAA4,dQM,dQV,dOrdemLinha,dNumeroAAE,dNumeroABE,dNumeroBAE,dQtdLinhasE,dQtdColE,dTamCartao,dQtdCV,dCotasDAA,dCotasDAB,dCotasUAA,dCotasUAB,dCotasLAA"
        ' Text values are wrapped in single quotes and numbers are left bare, the same form the
        ' AtualizarDados calls use. The row gets key 7, the id that AttVersao3 updates under the
        ' Mega Sena da Virada heading. dMP14, dMP15 and dMP16 receive empty text.
        Dim V As String = "7,'06/11/2012 20:07:38',1,'Mega Sena da Virada (v2012)','ms','3','11|134','1','5|57','24|57','62|57','69|57','1|57','1|134','1|142','1|150','1|153','1|156','1|80','1|104','1|127','','','','11|61','69|61','11|77','10','10','11|84','11|108','','3|2','4|2','1','','','','10','10','83|185','1','11|150','62|150','11|153','69|153','11|157'"
        BancoDados.InserirDados("4_volantes", C, V)

        Status("Altera os nomes dos volantes para todas as loterias")
        ' Only ids 1 to 6 are renamed here. Id 7 already received its description from the insert
        ' above.
        BancoDados.AtualizarDados("4_volantes",
                                  "dDescricao",
                                  "'Lotofácil Comum (v2010)'",
                                  "*id_4_volantes",
                                  1)

        BancoDados.AtualizarDados("4_volantes",
                                  "dDescricao",
                                  "'Mega Sena Comum (v2010)'",
                                  "*id_4_volantes",
                                  2)

        BancoDados.AtualizarDados("4_volantes",
                                  "dDescricao",
                                  "'Quina Comum (v2010)'",
                                  "*id_4_volantes",
                                  3)

        BancoDados.AtualizarDados("4_volantes",
                                  "dDescricao",
                                  "'Lotomania Comum (v2010)'",
                                  "*id_4_volantes",
                                  4)

        BancoDados.AtualizarDados("4_volantes",
                                  "dDescricao",
                                  "'Dupla Sena Comum (v2010)'",
                                  "*id_4_volantes",
                                  5)

        BancoDados.AtualizarDados("4_volantes",
                                  "dDescricao",
                                  "'Timemania Comum (v2010)'",
                                  "*id_4_volantes",
                                  6)

        Status("Exclui todos os concursos do banco de dados")
        ' Passing "*" for both the column and the value removes every contest, as the status
        ' message says.
        BancoDados.ExcluirDados("1_concursos", "*", "*")
        ' Each step shown that deletes from 1_concursos raises this flag immediately afterwards.
        ' This module never sets it back to False.
        CMDConfig = True

        Status("Atualização BD-1 finalizada")

    End Sub
    ''' <summary>
    ''' Adds dModeloFolha to 4_confs, drops dTF and dAutoLink, and removes the contests of lottery
    ''' 4.
    ''' </summary>
    Private Sub AttVersao2()

        Status("Verificação da atualização BD-2")
        Dim DBV As String = BancoDados.PegarCampo("4_confs",
                                                  "dVersaoBD",
                                                  "*id_4_confs",
                                                  1, -1, True, 1)

        ' DBV is a String compared with the number 2, so Visual Basic converts the text to a
        ' number first. That makes "10" >= 2 true, whereas a plain text comparison would put "10"
        ' before "2". The conversion depends on AttVersao1 having stored a numeric value; blank
        ' text cannot be converted and would raise an exception here.
        If DBV >= 2 Then Exit Sub

        Status("Muda a versão do BD")
        ' Example: on a database at "1", this step finds 1 >= 2 false, writes "2", and then
        ' AttVersao3 reads "2" and continues from there.
        BancoDados.AtualizarDados("4_confs",
                                  "dVersaoBD",
                                  "2",
                                  "*id_4_confs",
                                  1)

        Status("Cria o novo campo para as impressões")
        BancoDados.CriarCampo("4_confs",
                              "dModeloFolha",
                              "String")

        Status("Exclui campos obsoletos para nova versão")
        ' The columns are dropped only after the version number has moved to 2. If a later call in
        ' this step fails, the next start-up skips the whole step rather than trying to drop these
        ' columns again.
        BancoDados.ExcluirCampo("4_confs",
                                "dTF")
        BancoDados.ExcluirCampo("1_loterias",
                                "dAutoLink")

        Status("Exclui todos os concursos da Lotomania")
        ' Only rows whose id_1_loterias is 4 are removed. The key is passed as the text "4".
        BancoDados.ExcluirDados("1_concursos", "id_1_loterias", "4")
        CMDConfig = True

        Status("Atualização BD-2 finalizada")

    End Sub
    ''' <summary>
    ''' Adds dQtdMarcarMax to 1_loterias and fills it for lotteries 1 to 7. It replaces dMPJogo with
    ''' five new mark columns and fills those per volante.
    ''' </summary>
    Private Sub AttVersao3()

        Status("Verificação da atualização BD-3")
        Dim DBV As String = BancoDados.PegarCampo("4_confs",
                                                  "dVersaoBD",
                                                  "*id_4_confs",
                                                  1, -1, True, 1)

        ' Example: a database at "2" fails 2 >= 3, so this step runs and writes "3", which
        ' AttVersao4 then compares against 4.
        If DBV >= 3 Then Exit Sub

        Status("Muda a versão do BD")
        BancoDados.AtualizarDados("4_confs",
                                  "dVersaoBD",
                                  "3",
                                  "*id_4_confs",
                                  1)

        Status("Cria o novo campo para as loterias")
        ' The column has to exist before the seven updates that follow fill it.
        BancoDados.CriarCampo("1_loterias",
                              "dQtdMarcarMax",
                              "String")

        Status("Atualiza máximo de quantidade para marcar")
        ' There is one update per lottery key, from 1 to 7, each writing a bare number. Values
        ' repeat (15 for keys 2, 5 and 6), yet every key still needs its own call.
        BancoDados.AtualizarDados("1_loterias",
                                  "dQtdMarcarMax",
                                  "18",
                                  "*id_1_loterias",
                                  1)

        BancoDados.AtualizarDados("1_loterias",
                                  "dQtdMarcarMax",
                                  "15",
                                  "*id_1_loterias",
                                  2)

        BancoDados.AtualizarDados("1_loterias",
                                  "dQtdMarcarMax",
                                  "7",
                                  "*id_1_loterias",
                                  3)

        BancoDados.AtualizarDados("1_loterias",
                                  "dQtdMarcarMax",
                                  "50",
                                  "*id_1_loterias",
                                  4)

        BancoDados.AtualizarDados("1_loterias",
                                  "dQtdMarcarMax",
                                  "15",
                                  "*id_1_loterias",
                                  5)

        BancoDados.AtualizarDados("1_loterias",
                                  "dQtdMarcarMax",
                                  "15",
                                  "*id_1_loterias",
                                  6)

        BancoDados.AtualizarDados("1_loterias",
                                  "dQtdMarcarMax",
                                  "10",
                                  "*id_1_loterias",
                                  7)

        Status("Deleta o campo obsoleto dos volantes")
        ' Dropping dMPJogo also discards the value that AttVersao1 inserted for volante 7.
        BancoDados.ExcluirCampo("4_volantes", "dMPJogo")

        Status("Cria os novos campos para os volantes")

        ' All five new columns are created as String before any volante is given values for them
        ' below.
        BancoDados.CriarCampo("4_volantes",
                              "dMarcaAA",
                              "String")

        BancoDados.CriarCampo("4_volantes",
                              "dMarcaAB",
                              "String")

        BancoDados.CriarCampo("4_volantes",
                              "dTeimoAA",
                              "String")

        BancoDados.CriarCampo("4_volantes",
                              "dTeimoAB",
                              "String")

        BancoDados.CriarCampo("4_volantes",
                              "dTeimoOP",
                              "String")

        Status("Altera as informações do volante Lotofácil")
        ' Each call changes one column of one volante, selected by its id. Lotomania (4) gets no
        ' dMarcaAA or dMarcaAB values, and Timemania (6) gets none either.
        BancoDados.AtualizarDados("4_volantes",
                                  "dDescricao",
                                  "'Lotofácil Comum (v2012)'",
                                  "*id_4_volantes",
                                  1)

        BancoDados.AtualizarDados("4_volantes",
                                  "dMP06",
                                  "'1|96'",
                                  "*id_4_volantes",
                                  1)

        BancoDados.AtualizarDados("4_volantes",
                                  "dMP07",
                                  "'1|106'",
                                  "*id_4_volantes",
                                  1)

        BancoDados.AtualizarDados("4_volantes",
                                  "dMarcaAA",
                                  "'11|87'",
                                  "*id_4_volantes",
                                  1)

        BancoDados.AtualizarDados("4_volantes",
                                  "dMarcaAB",
                                  "'50|87'",
                                  "*id_4_volantes",
                                  1)

        BancoDados.AtualizarDados("4_volantes",
                                  "dTeimoAA",
                                  "'11|106'",
                                  "*id_4_volantes",
                                  1)

        BancoDados.AtualizarDados("4_volantes",
                                  "dTeimoAB",
                                  "'50|106'",
                                  "*id_4_volantes",
                                  1)

        ' The length of the pipe-separated list in dTeimoOP differs per volante: four entries for
        ' id 1, three for ids 2, 4 and 5, five for id 3, and two for id 6.
        BancoDados.AtualizarDados("4_volantes",
                                  "dTeimoOP",
                                  "'3|6|9|12'",
                                  "*id_4_volantes",
                                  1)

        Status("Altera as informações do volante Mega Sena")
        BancoDados.AtualizarDados("4_volantes",
                                  "dDescricao",
                                  "'Mega Sena Comum (v2012)'",
                                  "*id_4_volantes",
                                  2)

        BancoDados.AtualizarDados("4_volantes",
                                  "dMarcaAA",
                                  "'12|96'",
                                  "*id_4_volantes",
                                  2)

        BancoDados.AtualizarDados("4_volantes",
                                  "dMarcaAB",
                                  "'69|96'",
                                  "*id_4_volantes",
                                  2)

        BancoDados.AtualizarDados("4_volantes",
                                  "dTeimoAA",
                                  "'12|113'",
                                  "*id_4_volantes",
                                  2)

        BancoDados.AtualizarDados("4_volantes",
                                  "dTeimoAB",
                                  "'37|113'",
                                  "*id_4_volantes",
                                  2)

        BancoDados.AtualizarDados("4_volantes",
                                  "dTeimoOP",
                                  "'2|4|8'",
                                  "*id_4_volantes",
                                  2)

        Status("Altera as informações do volante Quina")
        BancoDados.AtualizarDados("4_volantes",
                                  "dDescricao",
                                  "'Quina Comum (v2012)'",
                                  "*id_4_volantes",
                                  3)

        BancoDados.AtualizarDados("4_volantes",
                                  "dMarcaAA",
                                  "'12|90'",
                                  "*id_4_volantes",
                                  3)

        BancoDados.AtualizarDados("4_volantes",
                                  "dMarcaAB",
                                  "'25|90'",
                                  "*id_4_volantes",
                                  3)

        BancoDados.AtualizarDados("4_volantes",
                                  "dTeimoAA",
                                  "'18|109'",
                                  "*id_4_volantes",
                                  3)

        BancoDados.AtualizarDados("4_volantes",
                                  "dTeimoAB",
                                  "'69|109'",
                                  "*id_4_volantes",
                                  3)

        BancoDados.AtualizarDados("4_volantes",
                                  "dTeimoOP",
                                  "'3|6|12|18|24'",
                                  "*id_4_volantes",
                                  3)

        Status("Altera as informações do volante Lotomania")
        BancoDados.AtualizarDados("4_volantes",
                                  "dDescricao",
                                  "'Lotomania Comum (v2012)'",
                                  "*id_4_volantes",
                                  4)

        BancoDados.AtualizarDados("4_volantes",
                                  "dTeimoAA",
                                  "'62|111'",
                                  "*id_4_volantes",
                                  4)

        BancoDados.AtualizarDados("4_volantes",
                                  "dTeimoAB",
                                  "'75|111'",
                                  "*id_4_volantes",
                                  4)

        BancoDados.AtualizarDados("4_volantes",
                                  "dTeimoOP",
                                  "'2|4|8'",
                                  "*id_4_volantes",
                                  4)

        Status("Altera as informações do volante Dupla Sena")
        BancoDados.AtualizarDados("4_volantes",
                                  "dDescricao",
                                  "'Dupla Sena Comum (v2012)'",
                                  "*id_4_volantes",
                                  5)

        BancoDados.AtualizarDados("4_volantes",
                                  "dMarcaAA",
                                  "'12|96'",
                                  "*id_4_volantes",
                                  5)

        BancoDados.AtualizarDados("4_volantes",
                                  "dMarcaAB",
                                  "'69|96'",
                                  "*id_4_volantes",
                                  5)

        BancoDados.AtualizarDados("4_volantes",
                                  "dTeimoAA",
                                  "'12|113'",
                                  "*id_4_volantes",
                                  5)

        BancoDados.AtualizarDados("4_volantes",
                                  "dTeimoAB",
                                  "'38|113'",
                                  "*id_4_volantes",
                                  5)

        BancoDados.AtualizarDados("4_volantes",
                                  "dTeimoOP",
                                  "'2|4|8'",
                                  "*id_4_volantes",
                                  5)

        Status("Altera as informações do volante Timemania")
        BancoDados.AtualizarDados("4_volantes",
                                  "dDescricao",
                                  "'Timemania Comum (v2012)'",
                                  "*id_4_volantes",
                                  6)

        BancoDados.AtualizarDados("4_volantes",
                                  "dMP06",
                                  "'1|160'",
                                  "*id_4_volantes",
                                  6)

        BancoDados.AtualizarDados("4_volantes",
                                  "dMP07",
                                  "'1|164'",
                                  "*id_4_volantes",
                                  6)
        BancoDados.AtualizarDados("4_volantes",
                                  "dTeimoAA",
                                  "'24|164'",
                                  "*id_4_volantes",
                                  6)

        BancoDados.AtualizarDados("4_volantes",
                                  "dTeimoAB",
                                  "'31|164'",
                                  "*id_4_volantes",
                                  6)

        BancoDados.AtualizarDados("4_volantes",
                                  "dTeimoOP",
                                  "'2|4'",
                                  "*id_4_volantes",
                                  6)

        Status("Altera as informações do volante Mega Sena da Virada")

        ' Volante 7 gets only dMP10, dMarcaAA and dMarcaAB in this step. None of its Teimo columns
        ' are given values.
        BancoDados.AtualizarDados("4_volantes",
                                  "dMP10",
                                  "'1|157'",
                                  "*id_4_volantes",
                                  7)

        BancoDados.AtualizarDados("4_volantes",
                                  "dMarcaAA",
                                  "'11|134'",
                                  "*id_4_volantes",
                                  7)

        BancoDados.AtualizarDados("4_volantes",
                                  "dMarcaAB",
                                  "'69|134'",
                                  "*id_4_volantes",
                                  7)

        Status("Atualização BD-3 finalizada")

    End Sub
    ''' <summary>
    ''' Sets dMinPremio of lottery 5, removes the contests of lotteries 5 and 6, and drops two
    ''' columns from 1_loterias.
    ''' </summary>
    Private Sub AttVersao4()

        Status("Verificação da atualização BD-4")
        Dim DBV As String = BancoDados.PegarCampo("4_confs",
                                                  "dVersaoBD",
                                                  "*id_4_confs",
                                                  1, -1, True, 1)

        ' Same numeric comparison as the earlier steps. A stored "10" also skips this step,
        ' because 10 >= 4.
        If DBV >= 4 Then Exit Sub

        Status("Muda a versão do BD")
        BancoDados.AtualizarDados("4_confs",
                                  "dVersaoBD",
                                  "4",
                                  "*id_4_confs",
                                  1)

        Status("Atualiza o minimo para Dupla Sena")
        ' The value 4 is passed bare, and only the 1_loterias row whose key is 5 changes.
        BancoDados.AtualizarDados("1_loterias",
                                  "dMinPremio",
                                  "4",
                                  "*id_1_loterias",
                                  5)

        Status("Exclui todos os concursos da Dupla Sena")
        ' The deletes run one key at a time, first 5 and then 6. Each removes only the contests of
        ' that lottery, and the flag is raised once after both.
        BancoDados.ExcluirDados("1_concursos", "id_1_loterias", "5")
        BancoDados.ExcluirDados("1_concursos", "id_1_loterias", "6")
        CMDConfig = True

        Status("Exclui campos obsoletos para nova versão")
        ' dPPS and dConfRateio are dropped only after the contest rows have been deleted and the
        ' version has been moved to 4.
        BancoDados.ExcluirCampo("1_loterias",
                                "dPPS")
        BancoDados.ExcluirCampo("1_loterias",
                                "dConfRateio")

        Status("Atualização BD-4 finalizada")

    End Sub
    ''' <summary>
    ''' Only volante 1 changes in this step: its dMP03 and dMP04 values are replaced.
    ''' </summary>
    Private Sub AttVersao5()

        Status("Verificação da atualização BD-5")
        Dim DBV As String = BancoDados.PegarCampo("4_confs",
                                                  "dVersaoBD",
                                                  "*id_4_confs",
                                                  1, -1, True, 1)

        If DBV >= 5 Then Exit Sub

        Status("Muda a versão do BD")
        BancoDados.AtualizarDados("4_confs",
                                  "dVersaoBD",
                                  "5",
                                  "*id_4_confs",
                                  1)

        Status("Altera as informações do volante Lotofácil")
        ' The new values are pipe-separated pairs quoted as text, in the same form AttVersao3 uses
        ' for dMP06 and dMP07 of this volante.
        BancoDados.AtualizarDados("4_volantes",
                                  "dMP03",
                                  "'37|18'",
                                  "*id_4_volantes",
                                  1)

        BancoDados.AtualizarDados("4_volantes",
                                  "dMP04",
                                  "'63|18'",
                                  "*id_4_volantes",
                                  1)

        Status("Atualização BD-5 finalizada")

    End Sub
    ''' <summary>
    ''' Adds dAcm to 1_concursos and then removes every contest.
    ''' </summary>
    Private Sub AttVersao6()

        Status("Verificação da atualização BD-6")
        Dim DBV As String = BancoDados.PegarCampo("4_confs",
                                                  "dVersaoBD",
                                                  "*id_4_confs",
                                                  1, -1, True, 1)

        If DBV >= 6 Then Exit Sub

        Status("Muda a versão do BD")
        BancoDados.AtualizarDados("4_confs",
                                  "dVersaoBD",
                                  "6",
                                  "*id_4_confs",
                                  1)

        Status("Altera as informações do volante Lotofácil")
        ' The column is added before the table is emptied, so every contest row stored from now on
        ' has the column available.
        BancoDados.CriarCampo("1_concursos",
                                "dAcm",
                              "String")

        ' This uses the same "*" and "*" arguments as AttVersao1, so the whole table is cleared,
        ' not just one lottery's rows.
        BancoDados.ExcluirDados("1_concursos", "*", "*")
        CMDConfig = True

        Status("Atualização BD-6 finalizada")

    End Sub
    ''' <summary>
    ''' Removes only the contests of lottery 7 and raises CMDConfig. It changes no columns.
    ''' </summary>
    Private Sub AttVersao7()

        Status("Verificação da atualização BD-7")
        Dim DBV As String = BancoDados.PegarCampo("4_confs",
                                                  "dVersaoBD",
                                                  "*id_4_confs",
                                                  1, -1, True, 1)

        ' Once the version reads 7 or more, this step and all the earlier ones shown in this
        ' module are skipped.
        If DBV >= 7 Then Exit Sub

        Status("Muda a versão do BD")
        BancoDados.AtualizarDados("4_confs",
                                  "dVersaoBD",
                                  "7",
                                  "*id_4_confs",
                                  1)

        Status("Exclui todos os concursos da Timemania")
        ' Only rows whose id_1_loterias is 7 are deleted. The key is passed as text, as in the
        ' other partial deletes.
        BancoDados.ExcluirDados("1_concursos", "id_1_loterias", "7")
        CMDConfig = True

        Status("Atualização BD-7 finalizada")

    End Sub
#End Region

End Module
