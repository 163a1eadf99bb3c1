Partial Module mdAtualizacaoBD

#Region "17"

    ''' <summary>
    ''' Brings the database to schema version 17. The stored version is checked first and written as
    ''' 17 before any other step. It then creates 1_loterias_apm and fills it with 118 rows of
    ''' combination counts for the prefixes lf, ms, qn and ds. Finally it rewrites every listed
    ''' column of slips 1 to 7 in 4_volantes and inserts and fills slip 8.
    ''' </summary>
    Private Sub AttVersao17()
        ' Status gets this text before the stored version is read. It is therefore passed even on
        ' a database already at 17, where the sub then leaves at the check below with no further
        ' Status call.
        Status("Verificação da atualização BD-17")

        ' The stored version comes back as text and is compared with a number on the next line.
        Dim BD As String = BancoDados.PegarCampo("4_confs", "dVersaoBD", "*id_4_confs", 1, -1, True, 1)
        ' With Option Strict Off, comparing this String with 17 converts the text to a number. So
        ' "16" carries on and "17" or "18" exits. Text that is not numeric, an empty value
        ' included, raises an InvalidCastException here, before any table is touched. Exiting on
        ' anything above 17 also keeps a later schema from being rewritten back to this step's
        ' layout.
        If BD >= 17 Then Exit Sub

        ' No call from here to the end reads a returned result, so each step runs whatever the one
        ' before it did. Because the version is written first, a step that throws leaves the
        ' database marked 17, and the check above keeps any later call from running the remaining
        ' steps.
        Status("Muda a versão do BD")
        ' The version is stored before the steps below. Once this has run, any later call stops at
        ' the check above, so the table creation and the inserts that follow run only once against
        ' a given database.
        BancoDados.AtualizarDados("4_confs", "dVersaoBD", "17", "*id_4_confs", 1)

        ' CriarTabela receives only the id column and its type. The other five columns are added
        ' one by one right after it, and all of them exist before any insert names them.
        Status("Loterias APM")
        ' Every column except the integer id is created as text. dPadrao holds counts joined with
        ' "|" and is left empty by each insert loop, then filled by the updates that follow it.
        BancoDados.CriarTabela("1_loterias_apm", "id_1_loterias_apm", "Integer")
        ' Every insert below lists its columns by name. So the order in which dPrefixo and the
        ' rest are created here need not match the order of an insert's value list.
        BancoDados.CriarCampo("1_loterias_apm", "dtcad", "String")
        BancoDados.CriarCampo("1_loterias_apm", "status", "String")
        BancoDados.CriarCampo("1_loterias_apm", "dPrefixo", "String")
        BancoDados.CriarCampo("1_loterias_apm", "dAPM", "String")
        BancoDados.CriarCampo("1_loterias_apm", "dPadrao", "String")

        ' One counter runs across all four games so ids never repeat. Lotofácil takes 1 to 15 (3 ×
        ' 5), Mega Sena 16 to 42 (9 × 3), Quina 43 to 82 (10 × 4) and Dupla Sena 83 to 118 (9 ×
        ' 4). Adding, removing or reordering a loop shifts every id after it.
        Dim contador As Integer = 0

        ' The whole lf insert loop runs before any lf update, so each update below finds its row
        ' already in the table.
        Status("Loterias APM - Lotofácil")
        ' One row for each M from 16 to 18 and each A from 11 to 15. The updates below must cover
        ' exactly these pairs, because a pair with no matching update keeps its empty dPadrao.
        For m As Integer = 16 To 18
            ' M is the outer loop and A the inner one, so M:16-A:11 gets id 1, M:16-A:15 gets 5,
            ' M:17-A:11 gets 6 and M:18-A:15 gets 15.
            For a As Integer = 11 To 15
                ' The counter is raised before the insert, so the first id is 1. It stands at 15
                ' when the Mega Sena loop picks it up.
                contador += 1
                ' Date.Now joined into a string is formatted with the current culture, so the text
                ' stored in dtcad depends on the machine's regional settings. The dAPM text built
                ' here, such as M:16-A:15, is the key the updates below match character for
                ' character. Changing its format here without changing them leaves dPadrao empty.
                BancoDados.InserirDados("1_loterias_apm", "*id_1_loterias_apm, dtcad, status, dAPM, dPadrao, dPrefixo", contador & ",'" & Date.Now & "','1','M:" & m & "-A:" & a & "','','lf'")
            Next
        Next

        ' Each update picks one row by dAPM and dPrefixo together, and the fifth argument is a
        ' condition rather than an id. For lf the first field is C(M, 15): 16, 136 and 816 for M
        ' of 16, 17 and 18. The next five fields count those 15-number sets that contain 11, 12,
        ' 13, 14 and 15 of the A numbers, in that order. For M:16-A:15, one set leaves out the
        ' single number outside A and so holds all 15 of A. Each of the other 15 sets leaves out
        ' one A number and holds 14 of A.
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'16|0|0|0|15|1'", "*", "(dAPM='M:16-A:15' AND dPrefixo='lf')")
        ' M:17-A:15 worked through: 2 numbers lie outside A. One set skips both and holds 15 of A.
        ' Skipping one of them and one A number gives 2 × 15 = 30 sets with 14 of A. Skipping two
        ' A numbers gives C(15, 2) = 105 sets with 13 of A. 1 + 30 + 105 = 136.
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'136|0|0|105|30|1'", "*", "(dAPM='M:17-A:15' AND dPrefixo='lf')")
        ' M:18-A:15 worked through: 3 numbers lie outside A and each set of 15 leaves out 3.
        ' Leaving out all 3 outsiders gives 1 set. Two outsiders and one A number give 3 × 15 =
        ' 45. One outsider and two A numbers give 3 × 105 = 315. Three A numbers give C(15, 3) =
        ' 455. The total is 816.
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'816|0|455|315|45|1'", "*", "(dAPM='M:18-A:15' AND dPrefixo='lf')")
        ' The last field is 1 only when A is 15, because a set of 15 can hold all of A only if A
        ' has 15 numbers. On every other lf row it is 0. For M:16-A:14, 2 sets leave out one of
        ' the 2 outsiders and hold all 14, and 14 sets leave out an A number and hold 13.
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'16|0|0|14|2|0'", "*", "(dAPM='M:16-A:14' AND dPrefixo='lf')")
        ' M:17-A:14: leaving out 2 of the 3 outsiders gives C(3, 2) = 3 sets with 14 of A. One
        ' outsider and one A number give 3 × 14 = 42. Two A numbers give C(14, 2) = 91. Together
        ' that is 136.
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'136|0|91|42|3|0'", "*", "(dAPM='M:17-A:14' AND dPrefixo='lf')")
        ' M:18-A:14 worked through: 364 = C(14, 11) × C(4, 4), 364 = C(14, 12) × C(4, 3) = 91 × 4,
        ' 84 = C(14, 13) × C(4, 2) = 14 × 6, and 4 = C(4, 1). These add up to 816, so every set is
        ' counted.
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'816|364|364|84|4|0'", "*", "(dAPM='M:18-A:14' AND dPrefixo='lf')")
        ' M:16-A:13: 3 outsiders, and one number is left out per set. Leaving out an outsider
        ' gives 3 sets with all 13. Leaving out an A number gives 13 sets with 12.
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'16|0|13|3|0|0'", "*", "(dAPM='M:16-A:13' AND dPrefixo='lf')")
        ' M:17-A:13: C(4, 2) = 6 sets hold 13, 4 × 13 = 52 hold 12, and C(13, 2) = 78 hold 11.
        ' These add up to the full 136.
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'136|78|52|6|0|0'", "*", "(dAPM='M:17-A:13' AND dPrefixo='lf')")
        ' M:18-A:13 counts 10 + 130 + 390 = 530 of 816 sets. The other 286 = C(13, 3) leave out
        ' three A numbers and hold only 10, and no field covers them, so the fields do not always
        ' add up to the first one.
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'816|390|130|10|0|0'", "*", "(dAPM='M:18-A:13' AND dPrefixo='lf')")
        ' M:16-A:12: 4 outsiders and one left out. Leaving out an outsider gives 4 sets with 12 of
        ' A; leaving out an A number gives 12 sets with 11.
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'16|12|4|0|0|0'", "*", "(dAPM='M:16-A:12' AND dPrefixo='lf')")
        ' M:17-A:12: C(5, 2) = 10 sets hold 12 and 5 × 12 = 60 hold 11. The remaining 66 = C(12,
        ' 2) hold 10 and have no field.
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'136|60|10|0|0|0'", "*", "(dAPM='M:17-A:12' AND dPrefixo='lf')")
        ' M:18-A:12: C(6, 3) = 20 sets hold 12 and C(6, 2) × 12 = 180 hold 11. The 616 left hold
        ' 10 or 9: 396 hold 10 and 220 hold 9.
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'816|180|20|0|0|0'", "*", "(dAPM='M:18-A:12' AND dPrefixo='lf')")
        ' With A of 11, only the 11 field can be non-zero. Each set of 15 then holds all 11 A
        ' numbers plus 4 of the M − 11 others: C(5, 4) = 5, C(6, 4) = 15, C(7, 4) = 35.
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'16|5|0|0|0|0'", "*", "(dAPM='M:16-A:11' AND dPrefixo='lf')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'136|15|0|0|0|0'", "*", "(dAPM='M:17-A:11' AND dPrefixo='lf')")
        ' For M:18-A:11, only 35 of the 816 sets hold all 11 A numbers. The other 781 fall outside
        ' every field.
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'816|35|0|0|0|0'", "*", "(dAPM='M:18-A:11' AND dPrefixo='lf')")

        ' In each prefix, the fields after the total run over the same values as that prefix's A
        ' loop: 11 to 15 for lf, 4 to 6 for ms, 2 to 5 for qn and 3 to 6 for ds. Widening an A
        ' loop therefore also means adding a field to every row of that prefix.
        Status("Loterias APM - Mega Sena")
        ' Mega Sena rows: M from 7 to 15 and A from 4 to 6, 27 rows.
        For m As Integer = 7 To 15
            ' With the counter at 15, these rows take ids 16 (M:7-A:4) to 42 (M:15-A:6).
            For a As Integer = 4 To 6
                contador += 1
                BancoDados.InserirDados("1_loterias_apm", "*id_1_loterias_apm, dtcad, status, dAPM, dPadrao, dPrefixo", contador & ",'" & Date.Now & "','1','M:" & m & "-A:" & a & "','','ms'")
            Next
        Next

        ' For ms the four fields are C(M, 6) and then the number of 6-number sets holding 4, 5 and
        ' 6 of the A numbers. For M:8-A:6: C(8, 6) = 28, 15 = C(6, 4) × C(2, 2), 12 = C(6, 5) × 2,
        ' and 1 set holds all six.
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'7|0|6|1'", "*", "(dAPM='M:7-A:6' AND dPrefixo='ms')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'28|15|12|1'", "*", "(dAPM='M:8-A:6' AND dPrefixo='ms')")
        ' M:9-A:6 counts 45 + 18 + 1 = 64 of the 84 sets. The other 20 hold only 3 of A, and ms
        ' has no field for them.
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'84|45|18|1'", "*", "(dAPM='M:9-A:6' AND dPrefixo='ms')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'210|90|24|1'", "*", "(dAPM='M:10-A:6' AND dPrefixo='ms')")
        ' For A of 6, the 5 field is 6 × (M − 6) and the 4 field is 15 × C(M − 6, 2). For M of 11
        ' that gives 30 and 15 × 10 = 150.
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'462|150|30|1'", "*", "(dAPM='M:11-A:6' AND dPrefixo='ms')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'924|225|36|1'", "*", "(dAPM='M:12-A:6' AND dPrefixo='ms')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'1716|315|42|1'", "*", "(dAPM='M:13-A:6' AND dPrefixo='ms')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'3003|420|48|1'", "*", "(dAPM='M:14-A:6' AND dPrefixo='ms')")
        ' M:15-A:6: 9 outsiders, so 54 = 6 × 9 sets hold 5 of A and 540 = C(6, 4) × C(9, 2) = 15 ×
        ' 36 hold 4.
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'5005|540|54|1'", "*", "(dAPM='M:15-A:6' AND dPrefixo='ms')")
        ' M:7-A:5: 2 numbers lie outside A. Two sets take all 5 of A plus one outsider. Five sets
        ' drop one A number and take both outsiders.
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'7|5|2|0'", "*", "(dAPM='M:7-A:5' AND dPrefixo='ms')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'28|15|3|0'", "*", "(dAPM='M:8-A:5' AND dPrefixo='ms')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'84|30|4|0'", "*", "(dAPM='M:9-A:5' AND dPrefixo='ms')")
        ' For A of 5, the 5 field is M − 5 and the 4 field is 5 × C(M − 5, 2). For M of 10 that
        ' gives 5 and 5 × 10 = 50.
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'210|50|5|0'", "*", "(dAPM='M:10-A:5' AND dPrefixo='ms')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'462|75|6|0'", "*", "(dAPM='M:11-A:5' AND dPrefixo='ms')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'924|105|7|0'", "*", "(dAPM='M:12-A:5' AND dPrefixo='ms')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'1716|140|8|0'", "*", "(dAPM='M:13-A:5' AND dPrefixo='ms')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'3003|180|9|0'", "*", "(dAPM='M:14-A:5' AND dPrefixo='ms')")
        ' M:15-A:5: 10 outsiders give 10 sets with all 5 of A and 5 × C(10, 2) = 225 with 4.
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'5005|225|10|0'", "*", "(dAPM='M:15-A:5' AND dPrefixo='ms')")
        ' With A of 4, only the 4 field is set, equal to C(M − 4, 2): 3 for M of 7 up to 55 for M
        ' of 15.
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'7|3|0|0'", "*", "(dAPM='M:7-A:4' AND dPrefixo='ms')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'28|6|0|0'", "*", "(dAPM='M:8-A:4' AND dPrefixo='ms')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'84|10|0|0'", "*", "(dAPM='M:9-A:4' AND dPrefixo='ms')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'210|15|0|0'", "*", "(dAPM='M:10-A:4' AND dPrefixo='ms')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'462|21|0|0'", "*", "(dAPM='M:11-A:4' AND dPrefixo='ms')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'924|28|0|0'", "*", "(dAPM='M:12-A:4' AND dPrefixo='ms')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'1716|36|0|0'", "*", "(dAPM='M:13-A:4' AND dPrefixo='ms')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'3003|45|0|0'", "*", "(dAPM='M:14-A:4' AND dPrefixo='ms')")
        ' For M:15-A:4, only 55 of 5005 sets hold all four A numbers. The rest hold 3 or fewer and
        ' have no field.
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'5005|55|0|0'", "*", "(dAPM='M:15-A:4' AND dPrefixo='ms')")

        ' The qn rows use sets of 5, so each total below is C(M, 5).
        Status("Loterias APM - Quina")
        ' Quina rows: M from 6 to 15 and A from 2 to 5, 40 rows.
        For m As Integer = 6 To 15
            ' The counter continues from 42, so these rows take ids 43 (M:6-A:2) to 82 (M:15-A:5).
            For a As Integer = 2 To 5
                contador += 1
                BancoDados.InserirDados("1_loterias_apm", "*id_1_loterias_apm, dtcad, status, dAPM, dPadrao, dPrefixo", contador & ",'" & Date.Now & "','1','M:" & m & "-A:" & a & "','','qn'")
            Next
        Next

        ' When these updates run, the ms rows already exist and share texts such as M:7-A:5 and
        ' M:9-A:4. The dPrefixo filter is what keeps each qn value off those rows, and the ds
        ' updates below rely on it the same way against both ms and qn. For qn the five fields are
        ' C(M, 5) and then the counts of 5-number sets holding 2, 3, 4 and 5 of the A numbers. For
        ' M:8-A:5: 56, 10 = C(5, 2) × C(3, 3), 30 = C(5, 3) × C(3, 2), 15 = C(5, 4) × 3, and 1.
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'6|0|0|5|1'", "*", "(dAPM='M:6-A:5' AND dPrefixo='qn')")
        ' M:7-A:5: 2 outsiders. 5 × 2 = 10 sets hold 4 of A, and C(5, 3) × C(2, 2) = 10 hold 3.
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'21|0|10|10|1'", "*", "(dAPM='M:7-A:5' AND dPrefixo='qn')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'56|10|30|15|1'", "*", "(dAPM='M:8-A:5' AND dPrefixo='qn')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'126|40|60|20|1'", "*", "(dAPM='M:9-A:5' AND dPrefixo='qn')")
        ' For A of 5, the fields are 10 × C(M − 5, 3), 10 × C(M − 5, 2) and 5 × (M − 5). For M of
        ' 10 that gives 10 × 10 = 100, 10 × 10 = 100 and 25.
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'252|100|100|25|1'", "*", "(dAPM='M:10-A:5' AND dPrefixo='qn')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'462|200|150|30|1'", "*", "(dAPM='M:11-A:5' AND dPrefixo='qn')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'792|350|210|35|1'", "*", "(dAPM='M:12-A:5' AND dPrefixo='qn')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'1287|560|280|40|1'", "*", "(dAPM='M:13-A:5' AND dPrefixo='qn')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'2002|840|360|45|1'", "*", "(dAPM='M:14-A:5' AND dPrefixo='qn')")
        ' M:15-A:5: 1200 = C(5, 2) × C(10, 3) = 10 × 120, 450 = 10 × 45 and 50 = 5 × 10.
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'3003|1200|450|50|1'", "*", "(dAPM='M:15-A:5' AND dPrefixo='qn')")
        ' M:6-A:4: 2 outsiders, and one number is left out per set. Leaving out an outsider gives
        ' 2 sets with all 4. Leaving out an A number gives 4 sets with 3.
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'6|0|4|2|0'", "*", "(dAPM='M:6-A:4' AND dPrefixo='qn')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'21|6|12|3|0'", "*", "(dAPM='M:7-A:4' AND dPrefixo='qn')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'56|24|24|4|0'", "*", "(dAPM='M:8-A:4' AND dPrefixo='qn')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'126|60|40|5|0'", "*", "(dAPM='M:9-A:4' AND dPrefixo='qn')")
        ' For A of 4, the fields are 6 × C(M − 4, 3), 4 × C(M − 4, 2) and M − 4. For M of 10 that
        ' gives 6 × 20 = 120, 4 × 15 = 60 and 6.
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'252|120|60|6|0'", "*", "(dAPM='M:10-A:4' AND dPrefixo='qn')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'462|210|84|7|0'", "*", "(dAPM='M:11-A:4' AND dPrefixo='qn')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'792|336|112|8|0'", "*", "(dAPM='M:12-A:4' AND dPrefixo='qn')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'1287|504|144|9|0'", "*", "(dAPM='M:13-A:4' AND dPrefixo='qn')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'2002|720|180|10|0'", "*", "(dAPM='M:14-A:4' AND dPrefixo='qn')")
        ' M:15-A:4: 990 = 6 × C(11, 3) = 6 × 165, 220 = 4 × 55 and 11 = 15 − 4.
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'3003|990|220|11|0'", "*", "(dAPM='M:15-A:4' AND dPrefixo='qn')")
        ' M:6-A:3: the 3 outsiders give C(3, 2) = 3 sets with all of A and 3 × 1 = 3 sets with 2
        ' of A.
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'6|3|3|0|0'", "*", "(dAPM='M:6-A:3' AND dPrefixo='qn')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'21|12|6|0|0'", "*", "(dAPM='M:7-A:3' AND dPrefixo='qn')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'56|30|10|0|0'", "*", "(dAPM='M:8-A:3' AND dPrefixo='qn')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'126|60|15|0|0'", "*", "(dAPM='M:9-A:3' AND dPrefixo='qn')")
        ' For A of 3, the 3 field is C(M − 3, 2) and the 2 field is 3 × C(M − 3, 3). For M of 10
        ' that gives 21 and 3 × 35 = 105.
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'252|105|21|0|0'", "*", "(dAPM='M:10-A:3' AND dPrefixo='qn')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'462|168|28|0|0'", "*", "(dAPM='M:11-A:3' AND dPrefixo='qn')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'792|252|36|0|0'", "*", "(dAPM='M:12-A:3' AND dPrefixo='qn')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'1287|360|45|0|0'", "*", "(dAPM='M:13-A:3' AND dPrefixo='qn')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'2002|495|55|0|0'", "*", "(dAPM='M:14-A:3' AND dPrefixo='qn')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'3003|660|66|0|0'", "*", "(dAPM='M:15-A:3' AND dPrefixo='qn')")
        ' With A of 2, only the 2 field is set, equal to C(M − 2, 3): 4 for M of 6 up to 286 for M
        ' of 15.
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'6|4|0|0|0'", "*", "(dAPM='M:6-A:2' AND dPrefixo='qn')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'21|10|0|0|0'", "*", "(dAPM='M:7-A:2' AND dPrefixo='qn')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'56|20|0|0|0'", "*", "(dAPM='M:8-A:2' AND dPrefixo='qn')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'126|35|0|0|0'", "*", "(dAPM='M:9-A:2' AND dPrefixo='qn')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'252|56|0|0|0'", "*", "(dAPM='M:10-A:2' AND dPrefixo='qn')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'462|84|0|0|0'", "*", "(dAPM='M:11-A:2' AND dPrefixo='qn')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'792|120|0|0|0'", "*", "(dAPM='M:12-A:2' AND dPrefixo='qn')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'1287|165|0|0|0'", "*", "(dAPM='M:13-A:2' AND dPrefixo='qn')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'2002|220|0|0|0'", "*", "(dAPM='M:14-A:2' AND dPrefixo='qn')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'3003|286|0|0|0'", "*", "(dAPM='M:15-A:2' AND dPrefixo='qn')")

        ' The ds rows use sets of 6 like ms, but they add a field for 3 of A.
        Status("Loterias APM - Dupla Sena")
        ' Dupla Sena rows: M from 7 to 15 and A from 3 to 6, 36 rows, which take the last ids of
        ' the table.
        For m As Integer = 7 To 15
            ' The counter continues from 82, so these rows take ids 83 (M:7-A:3) to 118
            ' (M:15-A:6). 118 is the row total that the summary gives.
            For a As Integer = 3 To 6
                contador += 1
                BancoDados.InserirDados("1_loterias_apm", "*id_1_loterias_apm, dtcad, status, dAPM, dPadrao, dPrefixo", contador & ",'" & Date.Now & "','1','M:" & m & "-A:" & a & "','','ds'")
            Next
        Next

        ' For ds the five fields are C(M, 6) and then the counts of 6-number sets holding 3, 4, 5
        ' and 6 of the A numbers. Past the 3 field they equal the ms row with the same dAPM.
        ' M:9-A:6 is 84|20|45|18|1 here and 84|45|18|1 under ms, where 20 = C(6, 3) × C(3, 3).
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'7|0|0|6|1'", "*", "(dAPM='M:7-A:6' AND dPrefixo='ds')")
        ' M:8-A:6 has only 2 outsiders, so every set of 6 holds at least 4 of A and the 3 field is
        ' 0.
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'28|0|15|12|1'", "*", "(dAPM='M:8-A:6' AND dPrefixo='ds')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'84|20|45|18|1'", "*", "(dAPM='M:9-A:6' AND dPrefixo='ds')")
        ' M:10-A:6: 80 = C(6, 3) × C(4, 3) = 20 × 4. These fields count 195 of 210 sets; the other
        ' 15 = C(6, 2) hold 2 of A and have no field.
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'210|80|90|24|1'", "*", "(dAPM='M:10-A:6' AND dPrefixo='ds')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'462|200|150|30|1'", "*", "(dAPM='M:11-A:6' AND dPrefixo='ds')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'924|400|225|36|1'", "*", "(dAPM='M:12-A:6' AND dPrefixo='ds')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'1716|700|315|42|1'", "*", "(dAPM='M:13-A:6' AND dPrefixo='ds')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'3003|1120|420|48|1'", "*", "(dAPM='M:14-A:6' AND dPrefixo='ds')")
        ' M:15-A:6: 1680 = C(6, 3) × C(9, 3) = 20 × 84.
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'5005|1680|540|54|1'", "*", "(dAPM='M:15-A:6' AND dPrefixo='ds')")
        ' This is the ms value for M:7-A:5 with a 0 put in for the 3 field, because 2 outsiders
        ' cannot fill three places.
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'7|0|5|2|0'", "*", "(dAPM='M:7-A:5' AND dPrefixo='ds')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'28|10|15|3|0'", "*", "(dAPM='M:8-A:5' AND dPrefixo='ds')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'84|40|30|4|0'", "*", "(dAPM='M:9-A:5' AND dPrefixo='ds')")
        ' For A of 5, the 3 field is 10 × C(M − 5, 3). For M of 10 that gives 10 × 10 = 100; the
        ' two fields after it match ms.
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'210|100|50|5|0'", "*", "(dAPM='M:10-A:5' AND dPrefixo='ds')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'462|200|75|6|0'", "*", "(dAPM='M:11-A:5' AND dPrefixo='ds')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'924|350|105|7|0'", "*", "(dAPM='M:12-A:5' AND dPrefixo='ds')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'1716|560|140|8|0'", "*", "(dAPM='M:13-A:5' AND dPrefixo='ds')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'3003|840|180|9|0'", "*", "(dAPM='M:14-A:5' AND dPrefixo='ds')")
        ' M:15-A:5: 1200 = C(5, 3) × C(10, 3) = 10 × 120.
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'5005|1200|225|10|0'", "*", "(dAPM='M:15-A:5' AND dPrefixo='ds')")
        ' M:7-A:4: 3 outsiders. C(3, 2) = 3 sets take all 4 of A. 4 sets take 3 of A and all 3
        ' outsiders.
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'7|4|3|0|0'", "*", "(dAPM='M:7-A:4' AND dPrefixo='ds')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'28|16|6|0|0'", "*", "(dAPM='M:8-A:4' AND dPrefixo='ds')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'84|40|10|0|0'", "*", "(dAPM='M:9-A:4' AND dPrefixo='ds')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'210|80|15|0|0'", "*", "(dAPM='M:10-A:4' AND dPrefixo='ds')")
        ' For A of 4, the 3 field is 4 × C(M − 4, 3). For M of 11 that gives 4 × 35 = 140.
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'462|140|21|0|0'", "*", "(dAPM='M:11-A:4' AND dPrefixo='ds')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'924|224|28|0|0'", "*", "(dAPM='M:12-A:4' AND dPrefixo='ds')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'1716|336|36|0|0'", "*", "(dAPM='M:13-A:4' AND dPrefixo='ds')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'3003|480|45|0|0'", "*", "(dAPM='M:14-A:4' AND dPrefixo='ds')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'5005|660|55|0|0'", "*", "(dAPM='M:15-A:4' AND dPrefixo='ds')")
        ' With A of 3, only the 3 field is set, equal to C(M − 3, 3): 4 for M of 7 up to 220 for M
        ' of 15.
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'7|4|0|0|0'", "*", "(dAPM='M:7-A:3' AND dPrefixo='ds')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'28|10|0|0|0'", "*", "(dAPM='M:8-A:3' AND dPrefixo='ds')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'84|20|0|0|0'", "*", "(dAPM='M:9-A:3' AND dPrefixo='ds')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'210|35|0|0|0'", "*", "(dAPM='M:10-A:3' AND dPrefixo='ds')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'462|56|0|0|0'", "*", "(dAPM='M:11-A:3' AND dPrefixo='ds')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'924|84|0|0|0'", "*", "(dAPM='M:12-A:3' AND dPrefixo='ds')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'1716|120|0|0|0'", "*", "(dAPM='M:13-A:3' AND dPrefixo='ds')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'3003|165|0|0|0'", "*", "(dAPM='M:14-A:3' AND dPrefixo='ds')")
        BancoDados.AtualizarDados("1_loterias_apm", "dPadrao", "'5005|220|0|0|0'", "*", "(dAPM='M:15-A:3' AND dPrefixo='ds')")

        ' The blocks run in the order 1, 2, 5, 8, 4, 7, 3, 6, and each writes the same 49 columns
        ' in the same order. Each block touches only its own id. So moving a whole block changes
        ' nothing, except that slip 8's updates must stay after its insert.
        Status("Volante: Lotofácil (2016)")
        ' Slips are addressed by fixed id: 1 lf, 2 ms, 3 qn, 4 lm, 5 ds, 6 tm and 7 ms. Only 8 is
        ' inserted, further down; the others are updated in place. Each block writes the same full
        ' list of columns, one call per column, so no value from a row's earlier layout is left.
        ' Columns a slip does not use are written with ''.
        BancoDados.AtualizarDados("4_volantes", "dDescricao", "Lotofácil (2016)", "*id_4_volantes", 1)
        ' The slip prefixes are lf, ms, qn, lm, ds and tm. Of these, only lf, ms, qn and ds also
        ' have rows in 1_loterias_apm.
        BancoDados.AtualizarDados("4_volantes", "dPrefixo", "lf", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dQuadrosVolante", "2", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dMPLX", "1", "*id_4_volantes", 1)
        ' dMP01 to dMP16 form a fixed list of sixteen slots. This slip fills nine and blanks the
        ' other seven, so a slot filled by the earlier layout cannot stay behind.
        BancoDados.AtualizarDados("4_volantes", "dMP01", "1|21|", "*id_4_volantes", 1)
        ' dMP01 to dMP04 share the second number 21 and differ only in the first. dMP05 to dMP09
        ' all start with 1 and have rising second numbers.
        BancoDados.AtualizarDados("4_volantes", "dMP02", "24|21|", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dMP03", "31|21|", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dMP04", "50|21|", "*id_4_volantes", 1)
        ' Every filled dMarca, dTeimo and dCotas pair on the eight slips has a second number equal
        ' to that of one of its slip's dMP slots. Here 76 is reused by dMarcaAA and dMarcaAB, so
        ' changing one side means changing the other.
        BancoDados.AtualizarDados("4_volantes", "dMP05", "1|76|", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dMP06", "1|84|", "*id_4_volantes", 1)
        ' The second number 92 here is reused by dTeimoAA and dTeimoAB.
        BancoDados.AtualizarDados("4_volantes", "dMP07", "1|92|", "*id_4_volantes", 1)
        ' The second number 98 here is reused by dCotasDAA and dCotasDAB.
        BancoDados.AtualizarDados("4_volantes", "dMP08", "1|98|", "*id_4_volantes", 1)
        ' The second number 102 here is reused by dCotasUAA and dCotasUAB.
        BancoDados.AtualizarDados("4_volantes", "dMP09", "1|102|", "*id_4_volantes", 1)
        ' On every slip the filled slots run from dMP01 with no gap, and the blanks follow. The
        ' counts are 9, 13, 11, 8, 7, 13, 12 and 7 for slips 1, 2, 5, 8, 4, 7, 3 and 6.
        BancoDados.AtualizarDados("4_volantes", "dMP10", "''", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dMP11", "''", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dMP12", "''", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dMP13", "''", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dMP14", "''", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dMP15", "''", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dMP16", "''", "*id_4_volantes", 1)
        ' Across all eight slips written here, the number of filled fields among dNumeroAA,
        ' dNumeroAA2, dNumeroAA3 and dNumeroAA4 equals dQuadrosVolante. Here that is two; slips 4
        ' and 6 have one and slip 7 has three.
        BancoDados.AtualizarDados("4_volantes", "dNumeroAA", "63|25|", "*id_4_volantes", 1)
        ' dNumeroAA and dNumeroAB share their first number, 63, here and on slip 8, the two slips
        ' with dOrdemLinha 0. On the six slips with dOrdemLinha 1 they share their second number
        ' instead.
        BancoDados.AtualizarDados("4_volantes", "dNumeroAB", "63|44|", "*id_4_volantes", 1)
        ' On the dOrdemLinha 0 slips, dNumeroBA shares its second number with dNumeroAA, here 25.
        BancoDados.AtualizarDados("4_volantes", "dNumeroBA", "11|25|", "*id_4_volantes", 1)
        ' dDifNumL and dDifNumC are 5 on both lf slips, ids 1 and 8, and 10 on every other slip.
        BancoDados.AtualizarDados("4_volantes", "dDifNumL", "5", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dDifNumC", "5", "*id_4_volantes", 1)
        ' Every filled dNumeroAA2 or dNumeroAA3 shares its first number with dNumeroAA, here 63.
        BancoDados.AtualizarDados("4_volantes", "dNumeroAA2", "63|50|", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dNumeroAA3", "''", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dNumeroAA4", "''", "*id_4_volantes", 1)
        ' dQM holds 3 and 2 on all eight slips. It is written without a trailing "|" on slips 1,
        ' 2, 7 and 8 and with one on the others.
        BancoDados.AtualizarDados("4_volantes", "dQM", "3|2", "*id_4_volantes", 1)
        ' dQV is 4|3 on the two lf slips and 4 and 2 on every other slip.
        BancoDados.AtualizarDados("4_volantes", "dQV", "4|3", "*id_4_volantes", 1)
        ' dOrdemLinha is 0 only on the lf slips, ids 1 and 8, and 1 on all the others. It goes
        ' together with which number dNumeroAA and dNumeroAB share.
        BancoDados.AtualizarDados("4_volantes", "dOrdemLinha", "0", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dNumeroAAE", "''", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dNumeroABE", "''", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dNumeroBAE", "''", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dQtdLinhasE", "1", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dQtdColE", "1", "*id_4_volantes", 1)
        ' Where dTamCartao's second number is 139 or 140, dQtdCV is 2. Where it is 185, 186 or 191
        ' (slips 7, 8 and 6), dQtdCV is 1. This holds on all eight slips, whatever dQuadrosVolante
        ' is.
        BancoDados.AtualizarDados("4_volantes", "dTamCartao", "81|140|", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dQtdCV", "2", "*id_4_volantes", 1)
        ' dCotasDAA and dCotasDAB share the second number 98 from dMP08.
        BancoDados.AtualizarDados("4_volantes", "dCotasDAA", "12|98", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dCotasDAB", "18|98", "*id_4_volantes", 1)
        ' dCotasUAA and dCotasUAB share the second number 102 from dMP09.
        BancoDados.AtualizarDados("4_volantes", "dCotasUAA", "12|102", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dCotasUAB", "69|102", "*id_4_volantes", 1)
        ' dCotasLAA is filled only on the two ms slips, ids 2 and 7, and is blank everywhere else.
        BancoDados.AtualizarDados("4_volantes", "dCotasLAA", "''", "*id_4_volantes", 1)
        ' dMarcaAA and dMarcaAB share the second number 76 from dMP05. Here they end in "|" while
        ' the dCotas pairs above do not; slip 2 does the reverse.
        BancoDados.AtualizarDados("4_volantes", "dMarcaAA", "11|76|", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dMarcaAB", "50|76|", "*id_4_volantes", 1)
        ' dTeimoAA and dTeimoAB share the second number 92 from dMP07.
        BancoDados.AtualizarDados("4_volantes", "dTeimoAA", "11|92|", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dTeimoAB", "50|92|", "*id_4_volantes", 1)
        ' dTeimoOP is blank on exactly the slips whose dTeimoAA and dTeimoAB are blank, ids 7 and
        ' 8. The lf list of four values is the only one that steps by 3 all the way.
        BancoDados.AtualizarDados("4_volantes", "dTeimoOP", "3|6|9|12", "*id_4_volantes", 1)
        ' dMaxBolao is 25 on both lf slips, 100 on both ms slips and 50 on ds and qn. It is 0 on
        ' slips 4 and 6, the only slips whose dCotas columns are all blank.
        BancoDados.AtualizarDados("4_volantes", "dMaxBolao", "25", "*id_4_volantes", 1)

        Status("Volante: Mega Sena (2016)")
        ' The prefix ms is shared with slip 7, and lf is shared by slips 1 and 8. So dPrefixo
        ' alone does not single out a slip; the id does.
        BancoDados.AtualizarDados("4_volantes", "dDescricao", "Mega Sena (2016)", "*id_4_volantes", 2)
        BancoDados.AtualizarDados("4_volantes", "dPrefixo", "ms", "*id_4_volantes", 2)
        BancoDados.AtualizarDados("4_volantes", "dQuadrosVolante", "2", "*id_4_volantes", 2)
        BancoDados.AtualizarDados("4_volantes", "dMPLX", "1", "*id_4_volantes", 2)
        ' dMP01 to dMP05 share the second number 21; five slots share it here, against four on
        ' slip 1.
        BancoDados.AtualizarDados("4_volantes", "dMP01", "1|21|", "*id_4_volantes", 2)
        BancoDados.AtualizarDados("4_volantes", "dMP02", "5|21|", "*id_4_volantes", 2)
        BancoDados.AtualizarDados("4_volantes", "dMP03", "11|21|", "*id_4_volantes", 2)
        BancoDados.AtualizarDados("4_volantes", "dMP04", "18|21|", "*id_4_volantes", 2)
        BancoDados.AtualizarDados("4_volantes", "dMP05", "31|21|", "*id_4_volantes", 2)
        ' The second number 76 is reused by dMarcaAA and dMarcaAB.
        BancoDados.AtualizarDados("4_volantes", "dMP06", "1|76|", "*id_4_volantes", 2)
        BancoDados.AtualizarDados("4_volantes", "dMP07", "1|85|", "*id_4_volantes", 2)
        ' The second number 96 is reused by dTeimoAA and dTeimoAB.
        BancoDados.AtualizarDados("4_volantes", "dMP08", "1|96|", "*id_4_volantes", 2)
        ' The second number 105 is reused by dCotasDAA and dCotasDAB.
        BancoDados.AtualizarDados("4_volantes", "dMP09", "1|105|", "*id_4_volantes", 2)
        ' The second number 108 is reused by dCotasUAA and dCotasUAB.
        BancoDados.AtualizarDados("4_volantes", "dMP10", "1|108|", "*id_4_volantes", 2)
        ' The second number 112 is reused by dCotasLAA, which is filled only on ms slips.
        BancoDados.AtualizarDados("4_volantes", "dMP11", "1|112|", "*id_4_volantes", 2)
        ' The slots keep column order, not numeric order: the second number drops from 112 to 43
        ' here. So no code can assume they ascend.
        BancoDados.AtualizarDados("4_volantes", "dMP12", "1|43|", "*id_4_volantes", 2)
        BancoDados.AtualizarDados("4_volantes", "dMP13", "1|68|", "*id_4_volantes", 2)
        ' Thirteen slots are filled on this slip, the most on any slip, shared with slip 7.
        BancoDados.AtualizarDados("4_volantes", "dMP14", "''", "*id_4_volantes", 2)
        BancoDados.AtualizarDados("4_volantes", "dMP15", "''", "*id_4_volantes", 2)
        BancoDados.AtualizarDados("4_volantes", "dMP16", "''", "*id_4_volantes", 2)
        ' With dOrdemLinha 1, dNumeroAA and dNumeroAB share the second number 24. Slip 3 writes
        ' the same two pairs.
        BancoDados.AtualizarDados("4_volantes", "dNumeroAA", "11|24|", "*id_4_volantes", 2)
        BancoDados.AtualizarDados("4_volantes", "dNumeroAB", "69|24|", "*id_4_volantes", 2)
        ' On slips 2, 3, 4, 5 and 7, dNumeroBA shares its first number with dNumeroAA, here 11.
        BancoDados.AtualizarDados("4_volantes", "dNumeroBA", "11|40|", "*id_4_volantes", 2)
        BancoDados.AtualizarDados("4_volantes", "dDifNumL", "10", "*id_4_volantes", 2)
        BancoDados.AtualizarDados("4_volantes", "dDifNumC", "10", "*id_4_volantes", 2)
        ' dNumeroAA2 shares the first number 11 with dNumeroAA, as it does on every two-block
        ' slip.
        BancoDados.AtualizarDados("4_volantes", "dNumeroAA2", "11|49|", "*id_4_volantes", 2)
        BancoDados.AtualizarDados("4_volantes", "dNumeroAA3", "''", "*id_4_volantes", 2)
        BancoDados.AtualizarDados("4_volantes", "dNumeroAA4", "''", "*id_4_volantes", 2)
        BancoDados.AtualizarDados("4_volantes", "dQM", "3|2", "*id_4_volantes", 2)
        ' This is 4|2 where both lf slips have 4|3.
        BancoDados.AtualizarDados("4_volantes", "dQV", "4|2", "*id_4_volantes", 2)
        ' 1 matches the pairing of dNumeroAA and dNumeroAB by their second number.
        BancoDados.AtualizarDados("4_volantes", "dOrdemLinha", "1", "*id_4_volantes", 2)
        BancoDados.AtualizarDados("4_volantes", "dNumeroAAE", "''", "*id_4_volantes", 2)
        BancoDados.AtualizarDados("4_volantes", "dNumeroABE", "''", "*id_4_volantes", 2)
        BancoDados.AtualizarDados("4_volantes", "dNumeroBAE", "''", "*id_4_volantes", 2)
        BancoDados.AtualizarDados("4_volantes", "dQtdLinhasE", "1", "*id_4_volantes", 2)
        BancoDados.AtualizarDados("4_volantes", "dQtdColE", "1", "*id_4_volantes", 2)
        ' A second number of 140 goes with the dQtdCV of 2 written below.
        BancoDados.AtualizarDados("4_volantes", "dTamCartao", "83|140|", "*id_4_volantes", 2)
        BancoDados.AtualizarDados("4_volantes", "dQtdCV", "2", "*id_4_volantes", 2)
        ' Here the dCotas pairs end in "|" and the dMarca and dTeimo pairs do not. Whether a pair
        ' ends in "|" changes from column to column and from slip to slip.
        BancoDados.AtualizarDados("4_volantes", "dCotasDAA", "12|105|", "*id_4_volantes", 2)
        BancoDados.AtualizarDados("4_volantes", "dCotasDAB", "63|105|", "*id_4_volantes", 2)
        BancoDados.AtualizarDados("4_volantes", "dCotasUAA", "12|108|", "*id_4_volantes", 2)
        BancoDados.AtualizarDados("4_volantes", "dCotasUAB", "69|108|", "*id_4_volantes", 2)
        BancoDados.AtualizarDados("4_volantes", "dCotasLAA", "12|112|", "*id_4_volantes", 2)
        BancoDados.AtualizarDados("4_volantes", "dMarcaAA", "12|76", "*id_4_volantes", 2)
        BancoDados.AtualizarDados("4_volantes", "dMarcaAB", "69|76", "*id_4_volantes", 2)
        BancoDados.AtualizarDados("4_volantes", "dTeimoAA", "12|96", "*id_4_volantes", 2)
        BancoDados.AtualizarDados("4_volantes", "dTeimoAB", "37|96", "*id_4_volantes", 2)
        ' The list 2|4|8 is written on slips 2, 4 and 5 alike.
        BancoDados.AtualizarDados("4_volantes", "dTeimoOP", "2|4|8", "*id_4_volantes", 2)
        ' 100 is shared only with slip 7, the other ms slip.
        BancoDados.AtualizarDados("4_volantes", "dMaxBolao", "100", "*id_4_volantes", 2)

        Status("Volante: Dupla Sena (2015)")
        BancoDados.AtualizarDados("4_volantes", "dDescricao", "Dupla Sena (2015)", "*id_4_volantes", 5)
        BancoDados.AtualizarDados("4_volantes", "dPrefixo", "ds", "*id_4_volantes", 5)
        BancoDados.AtualizarDados("4_volantes", "dQuadrosVolante", "2", "*id_4_volantes", 5)
        BancoDados.AtualizarDados("4_volantes", "dMPLX", "1", "*id_4_volantes", 5)
        ' Only dMP01 to dMP04 share 23 here. dMP05 already starts the run of slots that begin with
        ' 1.
        BancoDados.AtualizarDados("4_volantes", "dMP01", "1|23|", "*id_4_volantes", 5)
        BancoDados.AtualizarDados("4_volantes", "dMP02", "6|23|", "*id_4_volantes", 5)
        BancoDados.AtualizarDados("4_volantes", "dMP03", "25|23|", "*id_4_volantes", 5)
        BancoDados.AtualizarDados("4_volantes", "dMP04", "51|23|", "*id_4_volantes", 5)
        BancoDados.AtualizarDados("4_volantes", "dMP05", "1|44|", "*id_4_volantes", 5)
        BancoDados.AtualizarDados("4_volantes", "dMP06", "1|68|", "*id_4_volantes", 5)
        ' The second number 78 is reused by dMarcaAA and dMarcaAB.
        BancoDados.AtualizarDados("4_volantes", "dMP07", "1|78|", "*id_4_volantes", 5)
        BancoDados.AtualizarDados("4_volantes", "dMP08", "1|88|", "*id_4_volantes", 5)
        ' The second number 98 is reused by dTeimoAA and dTeimoAB.
        BancoDados.AtualizarDados("4_volantes", "dMP09", "1|98|", "*id_4_volantes", 5)
        ' The second number 108 is reused by dCotasDAA and dCotasDAB.
        BancoDados.AtualizarDados("4_volantes", "dMP10", "1|108|", "*id_4_volantes", 5)
        ' The second number 112 is reused by dCotasUAA and dCotasUAB.
        BancoDados.AtualizarDados("4_volantes", "dMP11", "1|112|", "*id_4_volantes", 5)
        ' Eleven slots are filled on this slip, and dMP12 to dMP16 are blank.
        BancoDados.AtualizarDados("4_volantes", "dMP12", "''", "*id_4_volantes", 5)
        BancoDados.AtualizarDados("4_volantes", "dMP13", "''", "*id_4_volantes", 5)
        BancoDados.AtualizarDados("4_volantes", "dMP14", "''", "*id_4_volantes", 5)
        BancoDados.AtualizarDados("4_volantes", "dMP15", "''", "*id_4_volantes", 5)
        BancoDados.AtualizarDados("4_volantes", "dMP16", "''", "*id_4_volantes", 5)
        ' dNumeroAA and dNumeroAB share the second number 27. dNumeroBA below shares the first
        ' number 12.
        BancoDados.AtualizarDados("4_volantes", "dNumeroAA", "12|27|", "*id_4_volantes", 5)
        BancoDados.AtualizarDados("4_volantes", "dNumeroAB", "69|27|", "*id_4_volantes", 5)
        BancoDados.AtualizarDados("4_volantes", "dNumeroBA", "12|41|", "*id_4_volantes", 5)
        BancoDados.AtualizarDados("4_volantes", "dDifNumL", "10", "*id_4_volantes", 5)
        BancoDados.AtualizarDados("4_volantes", "dDifNumC", "10", "*id_4_volantes", 5)
        BancoDados.AtualizarDados("4_volantes", "dNumeroAA2", "12|51|", "*id_4_volantes", 5)
        BancoDados.AtualizarDados("4_volantes", "dNumeroAA3", "''", "*id_4_volantes", 5)
        BancoDados.AtualizarDados("4_volantes", "dNumeroAA4", "''", "*id_4_volantes", 5)
        ' dQM and dQV end in "|" here, unlike slips 1, 2, 7 and 8.
        BancoDados.AtualizarDados("4_volantes", "dQM", "3|2|", "*id_4_volantes", 5)
        BancoDados.AtualizarDados("4_volantes", "dQV", "4|2|", "*id_4_volantes", 5)
        BancoDados.AtualizarDados("4_volantes", "dOrdemLinha", "1", "*id_4_volantes", 5)
        BancoDados.AtualizarDados("4_volantes", "dNumeroAAE", "''", "*id_4_volantes", 5)
        BancoDados.AtualizarDados("4_volantes", "dNumeroABE", "''", "*id_4_volantes", 5)
        BancoDados.AtualizarDados("4_volantes", "dNumeroBAE", "''", "*id_4_volantes", 5)
        ' Only this slip and slip 7 set dQtdLinhasE and dQtdColE to 10. Slip 6 sets 27 and 3, and
        ' every other slip sets 1 and 1.
        BancoDados.AtualizarDados("4_volantes", "dQtdLinhasE", "10", "*id_4_volantes", 5)
        BancoDados.AtualizarDados("4_volantes", "dQtdColE", "10", "*id_4_volantes", 5)
        BancoDados.AtualizarDados("4_volantes", "dTamCartao", "83|140|", "*id_4_volantes", 5)
        BancoDados.AtualizarDados("4_volantes", "dQtdCV", "2", "*id_4_volantes", 5)
        BancoDados.AtualizarDados("4_volantes", "dCotasDAA", "12|108|", "*id_4_volantes", 5)
        BancoDados.AtualizarDados("4_volantes", "dCotasDAB", "37|108|", "*id_4_volantes", 5)
        BancoDados.AtualizarDados("4_volantes", "dCotasUAA", "12|112|", "*id_4_volantes", 5)
        BancoDados.AtualizarDados("4_volantes", "dCotasUAB", "69|112|", "*id_4_volantes", 5)
        ' dCotasLAA stays blank here, as on every slip that is not ms.
        BancoDados.AtualizarDados("4_volantes", "dCotasLAA", "''", "*id_4_volantes", 5)
        ' dMarcaAA and dMarcaAB share the second number 78 from dMP07.
        BancoDados.AtualizarDados("4_volantes", "dMarcaAA", "12|78", "*id_4_volantes", 5)
        BancoDados.AtualizarDados("4_volantes", "dMarcaAB", "69|78", "*id_4_volantes", 5)
        BancoDados.AtualizarDados("4_volantes", "dTeimoAA", "12|98", "*id_4_volantes", 5)
        BancoDados.AtualizarDados("4_volantes", "dTeimoAB", "38|98", "*id_4_volantes", 5)
        BancoDados.AtualizarDados("4_volantes", "dTeimoOP", "2|4|8", "*id_4_volantes", 5)
        ' 50 is shared with the qn slip, id 3.
        BancoDados.AtualizarDados("4_volantes", "dMaxBolao", "50", "*id_4_volantes", 5)

        Status("Volante: Lotofácil da Independência (2014)")
        ' Slip 8 is inserted with only id, dtcad and status. Every other column gets its value
        ' from the updates that follow, which find the row by id and so must come after this
        ' insert. The version check at the top is what keeps this insert from running again on the
        ' same database.
        BancoDados.InserirDados("4_volantes", "*id_4_volantes, dtcad, status", "8,'" & Date.Now & "','1'")
        BancoDados.AtualizarDados("4_volantes", "dDescricao", "Lotofácil da Independência (2014)", "*id_4_volantes", 8)
        BancoDados.AtualizarDados("4_volantes", "dPrefixo", "lf", "*id_4_volantes", 8)
        BancoDados.AtualizarDados("4_volantes", "dQuadrosVolante", "2", "*id_4_volantes", 8)
        BancoDados.AtualizarDados("4_volantes", "dMPLX", "1", "*id_4_volantes", 8)
        ' Slips 7 and 8 write every pair without a trailing "|", while the other slips mix both
        ' forms.
        BancoDados.AtualizarDados("4_volantes", "dMP01", "1|61", "*id_4_volantes", 8)
        BancoDados.AtualizarDados("4_volantes", "dMP02", "25|61", "*id_4_volantes", 8)
        BancoDados.AtualizarDados("4_volantes", "dMP03", "49|61", "*id_4_volantes", 8)
        BancoDados.AtualizarDados("4_volantes", "dMP04", "55|61", "*id_4_volantes", 8)
        ' The second number 127 is reused by dMarcaAA and dMarcaAB.
        BancoDados.AtualizarDados("4_volantes", "dMP05", "1|127", "*id_4_volantes", 8)
        BancoDados.AtualizarDados("4_volantes", "dMP06", "1|135", "*id_4_volantes", 8)
        ' The second number 141 is reused by dCotasDAA and dCotasDAB.
        BancoDados.AtualizarDados("4_volantes", "dMP07", "1|141", "*id_4_volantes", 8)
        ' The second number 145 is reused by dCotasUAA and dCotasUAB.
        BancoDados.AtualizarDados("4_volantes", "dMP08", "1|145", "*id_4_volantes", 8)
        ' Eight slots are filled here, one fewer than on slip 1, the other lf slip.
        BancoDados.AtualizarDados("4_volantes", "dMP09", "''", "*id_4_volantes", 8)
        BancoDados.AtualizarDados("4_volantes", "dMP10", "''", "*id_4_volantes", 8)
        BancoDados.AtualizarDados("4_volantes", "dMP11", "''", "*id_4_volantes", 8)
        BancoDados.AtualizarDados("4_volantes", "dMP12", "''", "*id_4_volantes", 8)
        BancoDados.AtualizarDados("4_volantes", "dMP13", "''", "*id_4_volantes", 8)
        BancoDados.AtualizarDados("4_volantes", "dMP14", "''", "*id_4_volantes", 8)
        BancoDados.AtualizarDados("4_volantes", "dMP15", "''", "*id_4_volantes", 8)
        BancoDados.AtualizarDados("4_volantes", "dMP16", "''", "*id_4_volantes", 8)
        ' With dOrdemLinha 0, dNumeroAA and dNumeroAB share the first number 62, as on slip 1.
        BancoDados.AtualizarDados("4_volantes", "dNumeroAA", "62|66", "*id_4_volantes", 8)
        BancoDados.AtualizarDados("4_volantes", "dNumeroAB", "62|87", "*id_4_volantes", 8)
        ' dNumeroBA shares the second number 66 with dNumeroAA, as slip 1's does with 25.
        BancoDados.AtualizarDados("4_volantes", "dNumeroBA", "12|66", "*id_4_volantes", 8)
        BancoDados.AtualizarDados("4_volantes", "dDifNumL", "5", "*id_4_volantes", 8)
        BancoDados.AtualizarDados("4_volantes", "dDifNumC", "5", "*id_4_volantes", 8)
        ' dNumeroAA2 keeps dNumeroAA's first number 62.
        BancoDados.AtualizarDados("4_volantes", "dNumeroAA2", "62|97", "*id_4_volantes", 8)
        BancoDados.AtualizarDados("4_volantes", "dNumeroAA3", "''", "*id_4_volantes", 8)
        BancoDados.AtualizarDados("4_volantes", "dNumeroAA4", "''", "*id_4_volantes", 8)
        BancoDados.AtualizarDados("4_volantes", "dQM", "3|2", "*id_4_volantes", 8)
        ' 4|3 is the lf value, the same as slip 1.
        BancoDados.AtualizarDados("4_volantes", "dQV", "4|3", "*id_4_volantes", 8)
        ' 0 is written only on the two lf slips.
        BancoDados.AtualizarDados("4_volantes", "dOrdemLinha", "0", "*id_4_volantes", 8)
        BancoDados.AtualizarDados("4_volantes", "dNumeroAAE", "''", "*id_4_volantes", 8)
        BancoDados.AtualizarDados("4_volantes", "dNumeroABE", "''", "*id_4_volantes", 8)
        BancoDados.AtualizarDados("4_volantes", "dNumeroBAE", "''", "*id_4_volantes", 8)
        BancoDados.AtualizarDados("4_volantes", "dQtdLinhasE", "1", "*id_4_volantes", 8)
        BancoDados.AtualizarDados("4_volantes", "dQtdColE", "1", "*id_4_volantes", 8)
        ' A second number of 186 goes with the dQtdCV of 1 below, even though dQuadrosVolante here
        ' is 2.
        BancoDados.AtualizarDados("4_volantes", "dTamCartao", "82|186", "*id_4_volantes", 8)
        BancoDados.AtualizarDados("4_volantes", "dQtdCV", "1", "*id_4_volantes", 8)
        BancoDados.AtualizarDados("4_volantes", "dCotasDAA", "11|141", "*id_4_volantes", 8)
        BancoDados.AtualizarDados("4_volantes", "dCotasDAB", "18|141", "*id_4_volantes", 8)
        BancoDados.AtualizarDados("4_volantes", "dCotasUAA", "11|145", "*id_4_volantes", 8)
        BancoDados.AtualizarDados("4_volantes", "dCotasUAB", "68|145", "*id_4_volantes", 8)
        BancoDados.AtualizarDados("4_volantes", "dCotasLAA", "''", "*id_4_volantes", 8)
        BancoDados.AtualizarDados("4_volantes", "dMarcaAA", "11|127", "*id_4_volantes", 8)
        BancoDados.AtualizarDados("4_volantes", "dMarcaAB", "50|127", "*id_4_volantes", 8)
        ' dTeimoAA, dTeimoAB and dTeimoOP are all blank on this slip, as they are on slip 7.
        BancoDados.AtualizarDados("4_volantes", "dTeimoAA", "''", "*id_4_volantes", 8)
        BancoDados.AtualizarDados("4_volantes", "dTeimoAB", "''", "*id_4_volantes", 8)
        BancoDados.AtualizarDados("4_volantes", "dTeimoOP", "''", "*id_4_volantes", 8)
        ' 25 matches slip 1, the other lf slip.
        BancoDados.AtualizarDados("4_volantes", "dMaxBolao", "25", "*id_4_volantes", 8)

        Status("Volante: Lotomania (2011)")
        BancoDados.AtualizarDados("4_volantes", "dDescricao", "Lotomania (2011)", "*id_4_volantes", 4)
        ' lm has no rows in 1_loterias_apm.
        BancoDados.AtualizarDados("4_volantes", "dPrefixo", "lm", "*id_4_volantes", 4)
        ' This is a single-block slip, so only dNumeroAA is filled and dNumeroAA2 to dNumeroAA4
        ' are blank. All its dCotas and dMarca columns are written with ''.
        BancoDados.AtualizarDados("4_volantes", "dQuadrosVolante", "1", "*id_4_volantes", 4)
        BancoDados.AtualizarDados("4_volantes", "dMPLX", "1", "*id_4_volantes", 4)
        ' dMP01 to dMP05 share the second number 29.
        BancoDados.AtualizarDados("4_volantes", "dMP01", "1|29|", "*id_4_volantes", 4)
        BancoDados.AtualizarDados("4_volantes", "dMP02", "24|29|", "*id_4_volantes", 4)
        BancoDados.AtualizarDados("4_volantes", "dMP03", "30|29|", "*id_4_volantes", 4)
        BancoDados.AtualizarDados("4_volantes", "dMP04", "37|29|", "*id_4_volantes", 4)
        BancoDados.AtualizarDados("4_volantes", "dMP05", "43|29|", "*id_4_volantes", 4)
        BancoDados.AtualizarDados("4_volantes", "dMP06", "1|93|", "*id_4_volantes", 4)
        ' The second number 111 is reused by dTeimoAA and dTeimoAB.
        BancoDados.AtualizarDados("4_volantes", "dMP07", "1|111|", "*id_4_volantes", 4)
        ' Seven slots are filled, as on slip 6, the other single-block slip.
        BancoDados.AtualizarDados("4_volantes", "dMP08", "''", "*id_4_volantes", 4)
        BancoDados.AtualizarDados("4_volantes", "dMP09", "''", "*id_4_volantes", 4)
        BancoDados.AtualizarDados("4_volantes", "dMP10", "''", "*id_4_volantes", 4)
        BancoDados.AtualizarDados("4_volantes", "dMP11", "''", "*id_4_volantes", 4)
        BancoDados.AtualizarDados("4_volantes", "dMP12", "''", "*id_4_volantes", 4)
        BancoDados.AtualizarDados("4_volantes", "dMP13", "''", "*id_4_volantes", 4)
        BancoDados.AtualizarDados("4_volantes", "dMP14", "''", "*id_4_volantes", 4)
        BancoDados.AtualizarDados("4_volantes", "dMP15", "''", "*id_4_volantes", 4)
        BancoDados.AtualizarDados("4_volantes", "dMP16", "''", "*id_4_volantes", 4)
        ' dNumeroAA and dNumeroAB share the second number 33. dNumeroBA shares the first number
        ' 11.
        BancoDados.AtualizarDados("4_volantes", "dNumeroAA", "11|33|", "*id_4_volantes", 4)
        BancoDados.AtualizarDados("4_volantes", "dNumeroAB", "69|33|", "*id_4_volantes", 4)
        BancoDados.AtualizarDados("4_volantes", "dNumeroBA", "11|76|", "*id_4_volantes", 4)
        BancoDados.AtualizarDados("4_volantes", "dDifNumL", "10", "*id_4_volantes", 4)
        BancoDados.AtualizarDados("4_volantes", "dDifNumC", "10", "*id_4_volantes", 4)
        BancoDados.AtualizarDados("4_volantes", "dNumeroAA2", "''", "*id_4_volantes", 4)
        BancoDados.AtualizarDados("4_volantes", "dNumeroAA3", "''", "*id_4_volantes", 4)
        BancoDados.AtualizarDados("4_volantes", "dNumeroAA4", "''", "*id_4_volantes", 4)
        BancoDados.AtualizarDados("4_volantes", "dQM", "3|2|", "*id_4_volantes", 4)
        BancoDados.AtualizarDados("4_volantes", "dQV", "4|2|", "*id_4_volantes", 4)
        BancoDados.AtualizarDados("4_volantes", "dOrdemLinha", "1", "*id_4_volantes", 4)
        BancoDados.AtualizarDados("4_volantes", "dNumeroAAE", "''", "*id_4_volantes", 4)
        BancoDados.AtualizarDados("4_volantes", "dNumeroABE", "''", "*id_4_volantes", 4)
        BancoDados.AtualizarDados("4_volantes", "dNumeroBAE", "''", "*id_4_volantes", 4)
        BancoDados.AtualizarDados("4_volantes", "dQtdLinhasE", "1", "*id_4_volantes", 4)
        BancoDados.AtualizarDados("4_volantes", "dQtdColE", "1", "*id_4_volantes", 4)
        ' dQtdCV below is 2 on this single-block slip, so dQtdCV does not follow dQuadrosVolante.
        BancoDados.AtualizarDados("4_volantes", "dTamCartao", "84|140|", "*id_4_volantes", 4)
        BancoDados.AtualizarDados("4_volantes", "dQtdCV", "2", "*id_4_volantes", 4)
        ' All five dCotas columns are blank here, which goes with the dMaxBolao of 0 at the end of
        ' the block.
        BancoDados.AtualizarDados("4_volantes", "dCotasDAA", "''", "*id_4_volantes", 4)
        BancoDados.AtualizarDados("4_volantes", "dCotasDAB", "''", "*id_4_volantes", 4)
        BancoDados.AtualizarDados("4_volantes", "dCotasUAA", "''", "*id_4_volantes", 4)
        BancoDados.AtualizarDados("4_volantes", "dCotasUAB", "''", "*id_4_volantes", 4)
        BancoDados.AtualizarDados("4_volantes", "dCotasLAA", "''", "*id_4_volantes", 4)
        BancoDados.AtualizarDados("4_volantes", "dMarcaAA", "''", "*id_4_volantes", 4)
        BancoDados.AtualizarDados("4_volantes", "dMarcaAB", "''", "*id_4_volantes", 4)
        ' dTeimoAA and dTeimoAB share the second number 111 from dMP07.
        BancoDados.AtualizarDados("4_volantes", "dTeimoAA", "62|111", "*id_4_volantes", 4)
        BancoDados.AtualizarDados("4_volantes", "dTeimoAB", "75|111", "*id_4_volantes", 4)
        BancoDados.AtualizarDados("4_volantes", "dTeimoOP", "2|4|8", "*id_4_volantes", 4)
        ' 0 is written only on this slip and slip 6.
        BancoDados.AtualizarDados("4_volantes", "dMaxBolao", "0", "*id_4_volantes", 4)

        Status("Volante: Mega Sena da Virada (2012)")
        BancoDados.AtualizarDados("4_volantes", "dDescricao", "Mega Sena da Virada (2012)", "*id_4_volantes", 7)
        ' This is the second ms slip. It is reached by id 7, since slip 2 has the same prefix.
        BancoDados.AtualizarDados("4_volantes", "dPrefixo", "ms", "*id_4_volantes", 7)
        ' This is the only three-block slip: dNumeroAA, dNumeroAA2 and dNumeroAA3 are filled and
        ' dNumeroAA4 is blank, matching the 3 here.
        BancoDados.AtualizarDados("4_volantes", "dQuadrosVolante", "3", "*id_4_volantes", 7)
        BancoDados.AtualizarDados("4_volantes", "dMPLX", "1", "*id_4_volantes", 7)
        ' dMP01 starts with 5 rather than 1, and dMP01 to dMP05 all share the second number 57.
        BancoDados.AtualizarDados("4_volantes", "dMP01", "5|57", "*id_4_volantes", 7)
        BancoDados.AtualizarDados("4_volantes", "dMP02", "24|57", "*id_4_volantes", 7)
        BancoDados.AtualizarDados("4_volantes", "dMP03", "62|57", "*id_4_volantes", 7)
        BancoDados.AtualizarDados("4_volantes", "dMP04", "69|57", "*id_4_volantes", 7)
        BancoDados.AtualizarDados("4_volantes", "dMP05", "1|57", "*id_4_volantes", 7)
        ' The second number 134 is reused by dMarcaAA and dMarcaAB.
        BancoDados.AtualizarDados("4_volantes", "dMP06", "1|134", "*id_4_volantes", 7)
        BancoDados.AtualizarDados("4_volantes", "dMP07", "1|142", "*id_4_volantes", 7)
        ' The second number 150 is reused by dCotasDAA and dCotasDAB.
        BancoDados.AtualizarDados("4_volantes", "dMP08", "1|150", "*id_4_volantes", 7)
        ' The second number 153 is reused by dCotasUAA and dCotasUAB.
        BancoDados.AtualizarDados("4_volantes", "dMP09", "1|153", "*id_4_volantes", 7)
        ' The second number 157 is reused by dCotasLAA, as 112 is on slip 2.
        BancoDados.AtualizarDados("4_volantes", "dMP10", "1|157", "*id_4_volantes", 7)
        ' The second number falls back from 157 to 80, so these slots are not in ascending order
        ' either.
        BancoDados.AtualizarDados("4_volantes", "dMP11", "1|80", "*id_4_volantes", 7)
        BancoDados.AtualizarDados("4_volantes", "dMP12", "1|104", "*id_4_volantes", 7)
        BancoDados.AtualizarDados("4_volantes", "dMP13", "1|127", "*id_4_volantes", 7)
        ' Thirteen slots are filled, as on slip 2.
        BancoDados.AtualizarDados("4_volantes", "dMP14", "''", "*id_4_volantes", 7)
        BancoDados.AtualizarDados("4_volantes", "dMP15", "''", "*id_4_volantes", 7)
        BancoDados.AtualizarDados("4_volantes", "dMP16", "''", "*id_4_volantes", 7)
        ' dNumeroAA and dNumeroAB share the second number 61, and dNumeroBA shares the first
        ' number 11.
        BancoDados.AtualizarDados("4_volantes", "dNumeroAA", "11|61", "*id_4_volantes", 7)
        BancoDados.AtualizarDados("4_volantes", "dNumeroAB", "69|61", "*id_4_volantes", 7)
        BancoDados.AtualizarDados("4_volantes", "dNumeroBA", "11|77", "*id_4_volantes", 7)
        BancoDados.AtualizarDados("4_volantes", "dDifNumL", "10", "*id_4_volantes", 7)
        BancoDados.AtualizarDados("4_volantes", "dDifNumC", "10", "*id_4_volantes", 7)
        BancoDados.AtualizarDados("4_volantes", "dNumeroAA2", "11|84", "*id_4_volantes", 7)
        ' dNumeroAA3 keeps the first number 11, like dNumeroAA and dNumeroAA2.
        BancoDados.AtualizarDados("4_volantes", "dNumeroAA3", "11|108", "*id_4_volantes", 7)
        BancoDados.AtualizarDados("4_volantes", "dNumeroAA4", "''", "*id_4_volantes", 7)
        BancoDados.AtualizarDados("4_volantes", "dQM", "3|2", "*id_4_volantes", 7)
        BancoDados.AtualizarDados("4_volantes", "dQV", "4|2", "*id_4_volantes", 7)
        BancoDados.AtualizarDados("4_volantes", "dOrdemLinha", "1", "*id_4_volantes", 7)
        BancoDados.AtualizarDados("4_volantes", "dNumeroAAE", "''", "*id_4_volantes", 7)
        BancoDados.AtualizarDados("4_volantes", "dNumeroABE", "''", "*id_4_volantes", 7)
        BancoDados.AtualizarDados("4_volantes", "dNumeroBAE", "''", "*id_4_volantes", 7)
        BancoDados.AtualizarDados("4_volantes", "dQtdLinhasE", "10", "*id_4_volantes", 7)
        BancoDados.AtualizarDados("4_volantes", "dQtdColE", "10", "*id_4_volantes", 7)
        ' A second number of 185 goes with the dQtdCV of 1 below.
        BancoDados.AtualizarDados("4_volantes", "dTamCartao", "83|185", "*id_4_volantes", 7)
        BancoDados.AtualizarDados("4_volantes", "dQtdCV", "1", "*id_4_volantes", 7)
        ' dCotasDAA and dCotasDAB share 150, from dMP08.
        BancoDados.AtualizarDados("4_volantes", "dCotasDAA", "11|150", "*id_4_volantes", 7)
        BancoDados.AtualizarDados("4_volantes", "dCotasDAB", "62|150", "*id_4_volantes", 7)
        BancoDados.AtualizarDados("4_volantes", "dCotasUAA", "11|153", "*id_4_volantes", 7)
        BancoDados.AtualizarDados("4_volantes", "dCotasUAB", "69|153", "*id_4_volantes", 7)
        BancoDados.AtualizarDados("4_volantes", "dCotasLAA", "11|157", "*id_4_volantes", 7)
        BancoDados.AtualizarDados("4_volantes", "dMarcaAA", "11|134", "*id_4_volantes", 7)
        BancoDados.AtualizarDados("4_volantes", "dMarcaAB", "69|134", "*id_4_volantes", 7)
        ' Both dTeimo pairs and dTeimoOP are blank, as on slip 8.
        BancoDados.AtualizarDados("4_volantes", "dTeimoAA", "''", "*id_4_volantes", 7)
        BancoDados.AtualizarDados("4_volantes", "dTeimoAB", "''", "*id_4_volantes", 7)
        BancoDados.AtualizarDados("4_volantes", "dTeimoOP", "''", "*id_4_volantes", 7)
        ' 100 matches slip 2, the other ms slip.
        BancoDados.AtualizarDados("4_volantes", "dMaxBolao", "100", "*id_4_volantes", 7)

        Status("Volante: Quina (2016)")
        BancoDados.AtualizarDados("4_volantes", "dDescricao", "Quina (2016)", "*id_4_volantes", 3)
        ' qn rows exist in 1_loterias_apm under the same prefix.
        BancoDados.AtualizarDados("4_volantes", "dPrefixo", "qn", "*id_4_volantes", 3)
        BancoDados.AtualizarDados("4_volantes", "dQuadrosVolante", "2", "*id_4_volantes", 3)
        BancoDados.AtualizarDados("4_volantes", "dMPLX", "1", "*id_4_volantes", 3)
        ' dMP01 to dMP05 share the second number 20.
        BancoDados.AtualizarDados("4_volantes", "dMP01", "1|20|", "*id_4_volantes", 3)
        BancoDados.AtualizarDados("4_volantes", "dMP02", "5|20|", "*id_4_volantes", 3)
        BancoDados.AtualizarDados("4_volantes", "dMP03", "18|20|", "*id_4_volantes", 3)
        BancoDados.AtualizarDados("4_volantes", "dMP04", "31|20|", "*id_4_volantes", 3)
        BancoDados.AtualizarDados("4_volantes", "dMP05", "37|20|", "*id_4_volantes", 3)
        ' The second number 87 is reused by dMarcaAA and dMarcaAB.
        BancoDados.AtualizarDados("4_volantes", "dMP06", "1|87|", "*id_4_volantes", 3)
        BancoDados.AtualizarDados("4_volantes", "dMP07", "1|96|", "*id_4_volantes", 3)
        ' The second number 105 is reused by dTeimoAA and dTeimoAB.
        BancoDados.AtualizarDados("4_volantes", "dMP08", "1|105|", "*id_4_volantes", 3)
        ' The second number 113 is reused by dCotasDAA and dCotasDAB.
        BancoDados.AtualizarDados("4_volantes", "dMP09", "1|113|", "*id_4_volantes", 3)
        ' The second number 117 is reused by dCotasUAA and dCotasUAB.
        BancoDados.AtualizarDados("4_volantes", "dMP10", "1|117|", "*id_4_volantes", 3)
        ' The second number drops from 117 to 50, so the slots keep column order rather than
        ' ascending order.
        BancoDados.AtualizarDados("4_volantes", "dMP11", "1|50|", "*id_4_volantes", 3)
        BancoDados.AtualizarDados("4_volantes", "dMP12", "1|81|", "*id_4_volantes", 3)
        ' Twelve slots are filled on this slip.
        BancoDados.AtualizarDados("4_volantes", "dMP13", "''", "*id_4_volantes", 3)
        BancoDados.AtualizarDados("4_volantes", "dMP14", "''", "*id_4_volantes", 3)
        BancoDados.AtualizarDados("4_volantes", "dMP15", "''", "*id_4_volantes", 3)
        BancoDados.AtualizarDados("4_volantes", "dMP16", "''", "*id_4_volantes", 3)
        ' dNumeroAA and dNumeroAB are the same pairs as on slip 2, 11|24 and 69|24.
        BancoDados.AtualizarDados("4_volantes", "dNumeroAA", "11|24|", "*id_4_volantes", 3)
        BancoDados.AtualizarDados("4_volantes", "dNumeroAB", "69|24|", "*id_4_volantes", 3)
        BancoDados.AtualizarDados("4_volantes", "dNumeroBA", "11|47|", "*id_4_volantes", 3)
        BancoDados.AtualizarDados("4_volantes", "dDifNumL", "10", "*id_4_volantes", 3)
        BancoDados.AtualizarDados("4_volantes", "dDifNumC", "10", "*id_4_volantes", 3)
        BancoDados.AtualizarDados("4_volantes", "dNumeroAA2", "11|55|", "*id_4_volantes", 3)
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
        ' A second number of 139 goes with the dQtdCV of 2 below.
        BancoDados.AtualizarDados("4_volantes", "dTamCartao", "82|139|", "*id_4_volantes", 3)
        BancoDados.AtualizarDados("4_volantes", "dQtdCV", "2", "*id_4_volantes", 3)
        BancoDados.AtualizarDados("4_volantes", "dCotasDAA", "12|113", "*id_4_volantes", 3)
        BancoDados.AtualizarDados("4_volantes", "dCotasDAB", "38|113", "*id_4_volantes", 3)
        BancoDados.AtualizarDados("4_volantes", "dCotasUAA", "12|117", "*id_4_volantes", 3)
        BancoDados.AtualizarDados("4_volantes", "dCotasUAB", "69|117", "*id_4_volantes", 3)
        BancoDados.AtualizarDados("4_volantes", "dCotasLAA", "''", "*id_4_volantes", 3)
        BancoDados.AtualizarDados("4_volantes", "dMarcaAA", "12|87", "*id_4_volantes", 3)
        BancoDados.AtualizarDados("4_volantes", "dMarcaAB", "25|87", "*id_4_volantes", 3)
        BancoDados.AtualizarDados("4_volantes", "dTeimoAA", "18|105", "*id_4_volantes", 3)
        BancoDados.AtualizarDados("4_volantes", "dTeimoAB", "69|105", "*id_4_volantes", 3)
        ' With five values, this is the longest dTeimoOP list written here.
        BancoDados.AtualizarDados("4_volantes", "dTeimoOP", "3|6|12|18|24", "*id_4_volantes", 3)
        ' 50 matches the ds slip, id 5.
        BancoDados.AtualizarDados("4_volantes", "dMaxBolao", "50", "*id_4_volantes", 3)

        Status("Volante: Timemania (2016)")
        BancoDados.AtualizarDados("4_volantes", "dDescricao", "Timemania (2016)", "*id_4_volantes", 6)
        ' tm has no rows in 1_loterias_apm.
        BancoDados.AtualizarDados("4_volantes", "dPrefixo", "tm", "*id_4_volantes", 6)
        BancoDados.AtualizarDados("4_volantes", "dQuadrosVolante", "1", "*id_4_volantes", 6)
        ' This is the only slip with dMPLX of 2. It is also the only one that fills dNumeroAAE,
        ' dNumeroABE and dNumeroBAE; the other slips leave all three blank.
        BancoDados.AtualizarDados("4_volantes", "dMPLX", "2", "*id_4_volantes", 6)
        ' dMP01 to dMP05 share the second number 21, the same number slip 1 uses.
        BancoDados.AtualizarDados("4_volantes", "dMP01", "2|21|", "*id_4_volantes", 6)
        BancoDados.AtualizarDados("4_volantes", "dMP02", "13|21|", "*id_4_volantes", 6)
        BancoDados.AtualizarDados("4_volantes", "dMP03", "32|21|", "*id_4_volantes", 6)
        BancoDados.AtualizarDados("4_volantes", "dMP04", "38|21|", "*id_4_volantes", 6)
        BancoDados.AtualizarDados("4_volantes", "dMP05", "58|21|", "*id_4_volantes", 6)
        BancoDados.AtualizarDados("4_volantes", "dMP06", "2|163|", "*id_4_volantes", 6)
        ' The second number 167 is reused by dTeimoAA and dTeimoAB.
        BancoDados.AtualizarDados("4_volantes", "dMP07", "2|167|", "*id_4_volantes", 6)
        ' Seven slots are filled, as on slip 4.
        BancoDados.AtualizarDados("4_volantes", "dMP08", "''", "*id_4_volantes", 6)
        BancoDados.AtualizarDados("4_volantes", "dMP09", "''", "*id_4_volantes", 6)
        BancoDados.AtualizarDados("4_volantes", "dMP10", "''", "*id_4_volantes", 6)
        BancoDados.AtualizarDados("4_volantes", "dMP11", "''", "*id_4_volantes", 6)
        BancoDados.AtualizarDados("4_volantes", "dMP12", "''", "*id_4_volantes", 6)
        BancoDados.AtualizarDados("4_volantes", "dMP13", "''", "*id_4_volantes", 6)
        BancoDados.AtualizarDados("4_volantes", "dMP14", "''", "*id_4_volantes", 6)
        BancoDados.AtualizarDados("4_volantes", "dMP15", "''", "*id_4_volantes", 6)
        BancoDados.AtualizarDados("4_volantes", "dMP16", "''", "*id_4_volantes", 6)
        ' dNumeroAA and dNumeroAB share the second number 25.
        BancoDados.AtualizarDados("4_volantes", "dNumeroAA", "13|25|", "*id_4_volantes", 6)
        BancoDados.AtualizarDados("4_volantes", "dNumeroAB", "70|25|", "*id_4_volantes", 6)
        BancoDados.AtualizarDados("4_volantes", "dNumeroBA", "12|51|", "*id_4_volantes", 6)
        BancoDados.AtualizarDados("4_volantes", "dDifNumL", "10", "*id_4_volantes", 6)
        BancoDados.AtualizarDados("4_volantes", "dDifNumC", "10", "*id_4_volantes", 6)
        BancoDados.AtualizarDados("4_volantes", "dNumeroAA2", "''", "*id_4_volantes", 6)
        BancoDados.AtualizarDados("4_volantes", "dNumeroAA3", "''", "*id_4_volantes", 6)
        BancoDados.AtualizarDados("4_volantes", "dNumeroAA4", "''", "*id_4_volantes", 6)
        BancoDados.AtualizarDados("4_volantes", "dQM", "3|2|", "*id_4_volantes", 6)
        BancoDados.AtualizarDados("4_volantes", "dQV", "4|2|", "*id_4_volantes", 6)
        BancoDados.AtualizarDados("4_volantes", "dOrdemLinha", "1", "*id_4_volantes", 6)
        ' dNumeroAAE and dNumeroABE share the second number 61. dNumeroBAE shares the first number
        ' 8 with dNumeroAAE, the same layout the main trio has on dOrdemLinha 1 slips.
        BancoDados.AtualizarDados("4_volantes", "dNumeroAAE", "8|61|", "*id_4_volantes", 6)
        BancoDados.AtualizarDados("4_volantes", "dNumeroABE", "58|61|", "*id_4_volantes", 6)
        BancoDados.AtualizarDados("4_volantes", "dNumeroBAE", "8|156|", "*id_4_volantes", 6)
        BancoDados.AtualizarDados("4_volantes", "dQtdLinhasE", "27", "*id_4_volantes", 6)
        BancoDados.AtualizarDados("4_volantes", "dQtdColE", "3", "*id_4_volantes", 6)
        ' A second number of 191 goes with the dQtdCV of 1 below.
        BancoDados.AtualizarDados("4_volantes", "dTamCartao", "83|191|", "*id_4_volantes", 6)
        BancoDados.AtualizarDados("4_volantes", "dQtdCV", "1", "*id_4_volantes", 6)
        ' All dCotas and dMarca columns are blank here, matching the dMaxBolao of 0.
        BancoDados.AtualizarDados("4_volantes", "dCotasDAA", "''", "*id_4_volantes", 6)
        BancoDados.AtualizarDados("4_volantes", "dCotasDAB", "''", "*id_4_volantes", 6)
        BancoDados.AtualizarDados("4_volantes", "dCotasUAA", "''", "*id_4_volantes", 6)
        BancoDados.AtualizarDados("4_volantes", "dCotasUAB", "''", "*id_4_volantes", 6)
        BancoDados.AtualizarDados("4_volantes", "dCotasLAA", "''", "*id_4_volantes", 6)
        BancoDados.AtualizarDados("4_volantes", "dMarcaAA", "''", "*id_4_volantes", 6)
        BancoDados.AtualizarDados("4_volantes", "dMarcaAB", "''", "*id_4_volantes", 6)
        ' dTeimoAA and dTeimoAB share the second number 167 from dMP07.
        BancoDados.AtualizarDados("4_volantes", "dTeimoAA", "26|167", "*id_4_volantes", 6)
        BancoDados.AtualizarDados("4_volantes", "dTeimoAB", "32|167", "*id_4_volantes", 6)
        ' With two values, this is the shortest dTeimoOP list written here.
        BancoDados.AtualizarDados("4_volantes", "dTeimoOP", "2|4", "*id_4_volantes", 6)
        BancoDados.AtualizarDados("4_volantes", "dMaxBolao", "0", "*id_4_volantes", 6)

        ' This call is reached only if no earlier step threw. It comes after slip 6, the last
        ' block written.
        Status("Atualização BD-17 finalizada")
    End Sub

#End Region

End Module
