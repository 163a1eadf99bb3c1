' Database schema upgrades for versions 10 to 14. Each AttVersaoN reads the stored version from
' row 1 of 4_confs and returns at once when it is already N or higher. Otherwise it writes N as
' the new version and then changes tables, columns and rows through the shared BancoDados helpers.
' Every step first reports its progress through Status. Because of the version guard, the methods
' must run in ascending order: if a higher number runs first, it stores that number, and every
' lower method then returns without doing its work.
Partial Module mdAtualizacaoBD

    ''' <summary>
    ''' Creates and fills the 4_times table. Runs only when the stored version is below 10.
    ''' </summary>
    Private Sub AttVersao10()
        Status("Verificação da atualização BD-10")

        ' PegarCampo reads dVersaoBD from the 4_confs row whose id is 1. The value is held as a
        ' String and compared with an Integer on the next line, so Visual Basic converts it to a
        ' number first. For example, a stored "12" compared with 10 gives True.
        Dim sVersao As String = BancoDados.PegarCampo("4_confs", "dVersaoBD", "*id_4_confs", 1, -1, True, 1)
        ' This guard is the only thing that stops a repeat run. Once version 10 or higher is
        ' stored, none of the steps below run again, so the inserts further down never add the
        ' same rows twice.
        If sVersao >= 10 Then Return

        Status("Muda a versão do BD")
        ' The new version number is written before any of the work below, so a later call to this
        ' method returns at the guard above.
        BancoDados.AtualizarDados("4_confs", "dVersaoBD", "10", "*id_4_confs", 1)

        Status("Cria a tabela de times para Timemania")
        ' The key column is created as Integer and every other column as String. Values that look
        ' numeric, such as dColuna and dLinha, are therefore stored and read back as text.
        BancoDados.CriarTabela("4_times", "id_4_times", "Integer")
        BancoDados.CriarCampo("4_times", "dtcad", "String")
        BancoDados.CriarCampo("4_times", "status", "String")
        BancoDados.CriarCampo("4_times", "dColuna", "String")
        BancoDados.CriarCampo("4_times", "dLinha", "String")
        BancoDados.CriarCampo("4_times", "dTime", "String")

        Status("Insere os times da Timemania")
        Dim sCampos As String

        ' Every insert below uses this same column list. Each value string must follow the same
        ' order: key, dtcad, status, dColuna, dLinha, dTime.
        sCampos = "*id_4_times,dtcad,status,dColuna,dLinha,dTime"
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','1','01','ABC/RN'")
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','1','02','América/MG'")
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','1','03','América/RJ'")
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','1','04','América/RN'")
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','1','05','Americano/RJ'")
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','1','06','Atlético/GO'")
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','1','07','Atlético/MG'")
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','1','08','Atlético/PR'")
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','1','09','Avaí/SC'")
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','1','10','Bahia/BA'")
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','1','11','Bangu/RJ'")
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','1','12','Barueri/SP'")
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','1','13','Botafogo/PB'")
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','1','14','Botafogo/RJ'")
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','1','15','Bragantino/SP'")
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','1','16','Brasiliense/DF'")
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','1','17','Ceará/DF'")
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','1','18','Corinthias/SP'")
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','1','19','Coritiba/PR'")
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','1','20','CRB/AL'")
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','1','21','Criciúma/SC'")
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','1','22','Cruzeiro/MG'")
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','1','23','CSA/AL'")
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','1','24','Desportiva/ES'")
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','1','25','Fuigueirense/SC'")
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','1','26','Flamengo/RJ'")
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','1','27','Fluminense/RJ'")

        ' Column 2 repeats the same line range, 01 to 27. Each row is identified by its (dColuna,
        ' dLinha) pair, not by dLinha alone.
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','2','01','Fortaleza/CE'")
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','2','02','Gama/DF'")
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','2','03','Goiás/GO'")
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','2','04','Grêmio/RS'")
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','2','05','Guarani/SP'")
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','2','06','Inter Limeira/SP'")
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','2','07','Internacional/RS'")
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','2','08','Ipatinga/MG'")
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','2','09','Ituano/SP'")
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','2','10','Ji-Paraná/RO'")
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','2','11','Joinville/SC'")
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','2','12','Juventude/RS'")
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','2','13','Juventos/SP'")
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','2','14','Londrina/PR'")
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','2','15','Marília/SP'")
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','2','16','Mixto/MT'")
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','2','17','Motoclube/MA'")
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','2','18','Nacional/AM'")
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','2','19','Náutico/PE'")
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','2','20','Olaria/RJ'")
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','2','21','Operário/MS'")
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','2','22','Palmas/TO'")
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','2','23','Palmeiras/SP'")
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','2','24','Paraná/PR'")
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','2','25','Paulista/SP'")
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','2','26','Paysandú/PA'")
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','2','27','Ponte Preta/SP'")

        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','3','01','Port Desport/SP'")
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','3','02','Remo/PA'")
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','3','03','Rio Branco/AC'")
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','3','04','Rio Branco/ES'")
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','3','05','River/PI'")
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','3','06','Rorâima/RR'")
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','3','07','Samp Corrêa/MA'")
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','3','08','Santa Cruz/PE'")
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','3','09','Santo André/SP'")
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','3','10','Santos/SP'")
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','3','11','São Caetano/SP'")
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','3','12','São Paulo/SP'")
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','3','13','S Raimundo/AM'")
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','3','14','Sergipe/SE'")
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','3','15','Sport/PE'")
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','3','16','Treze/PB'")
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','3','17','Tuna Luso/PA'")
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','3','18','Uberlândia/MG'")
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','3','19','U Barbarense/SP'")
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','3','20','União S João/SP'")
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','3','21','Vasco/RJ'")
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','3','22','Vila Nova/GO'")
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','3','23','Villa Nova/MG'")
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','3','24','Vitória/BA'")
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','3','25','XV Piracicab/SP'")
        BancoDados.InserirDados("4_times", sCampos, "1,'16/10/2014','1','3','26','Ypiranga/AP'")

        Status("Atualização BD-10 finalizada")
    End Sub

    ''' <summary>
    ''' Adjusts settings on the 1_loterias rows, adds two columns there, and removes the 1_concursos
    ''' table. Runs only when the stored version is below 11.
    ''' </summary>
    Private Sub AttVersao11()
        Status("Verificação da atualização BD-11")

        Dim sVersao As String = BancoDados.PegarCampo("4_confs", "dVersaoBD", "*id_4_confs", 1, -1, True, 1)
        If sVersao >= 11 Then Return

        Status("Muda a versão do BD")
        BancoDados.AtualizarDados("4_confs", "dVersaoBD", "11", "*id_4_confs", 1)

        Status("Atualiza máximo de quantidade para marcar")
        ' Each update targets one row by its id. Only row 3 gets a new dQtdMarcarMax; the other
        ' rows keep what they had.
        BancoDados.AtualizarDados("1_loterias", "dQtdMarcarMax", "15", "*id_1_loterias", 3)

        Status("Atualiza mínimo de acertos")
        ' Rows 4 and 3 get different minimum values here. Rows 5 and 6 are set later, in
        ' AttVersao13.
        BancoDados.AtualizarDados("1_loterias", "dMinPremio", "15", "*id_1_loterias", 4)
        BancoDados.AtualizarDados("1_loterias", "dMinPremio", "2", "*id_1_loterias", 3)

        Status("Atualiza e cria prêmio zero")
        ' The column has to exist before the updates below can write to it. Each of rows 1 to 7 is
        ' then set explicitly, so none of them is left empty. Row 4 is the only one that gets "1";
        ' all the others get "0".
        BancoDados.CriarCampo("1_loterias", "dPremioZero", "String")
        BancoDados.AtualizarDados("1_loterias", "dPremioZero", "0", "*id_1_loterias", 1)
        BancoDados.AtualizarDados("1_loterias", "dPremioZero", "0", "*id_1_loterias", 2)
        BancoDados.AtualizarDados("1_loterias", "dPremioZero", "0", "*id_1_loterias", 3)
        BancoDados.AtualizarDados("1_loterias", "dPremioZero", "1", "*id_1_loterias", 4)
        BancoDados.AtualizarDados("1_loterias", "dPremioZero", "0", "*id_1_loterias", 5)
        BancoDados.AtualizarDados("1_loterias", "dPremioZero", "0", "*id_1_loterias", 6)
        BancoDados.AtualizarDados("1_loterias", "dPremioZero", "0", "*id_1_loterias", 7)

        Status("Cria o campo do arquivo de informações")
        ' Added the same way as dPremioZero: the column is created first, then each of rows 1 to 7
        ' gets its own distinct text key. Rows 5 and 6 get keys that differ only in their last two
        ' characters.
        BancoDados.CriarCampo("1_loterias", "dArqLoteria", "String")
        BancoDados.AtualizarDados("1_loterias", "dArqLoteria", "lotofacil", "*id_1_loterias", 1)
        BancoDados.AtualizarDados("1_loterias", "dArqLoteria", "megasena", "*id_1_loterias", 2)
        BancoDados.AtualizarDados("1_loterias", "dArqLoteria", "quina", "*id_1_loterias", 3)
        BancoDados.AtualizarDados("1_loterias", "dArqLoteria", "lotomania", "*id_1_loterias", 4)
        BancoDados.AtualizarDados("1_loterias", "dArqLoteria", "duplasena1R", "*id_1_loterias", 5)
        BancoDados.AtualizarDados("1_loterias", "dArqLoteria", "duplasena2R", "*id_1_loterias", 6)
        BancoDados.AtualizarDados("1_loterias", "dArqLoteria", "timemania", "*id_1_loterias", 7)

        Status("Exclui todos os concursos do banco de dados")
        ' All rows are deleted first and then the table itself is dropped. After this step,
        ' 1_concursos no longer exists in the schema, and the data it held is gone.
        BancoDados.ExcluirDados("1_concursos", "*", "*")
        BancoDados.ExcluirTabela("1_concursos")

        Status("Atualização BD-11 finalizada")
    End Sub

    ''' <summary>
    ''' Removes columns from 1_loterias. Runs only when the stored version is below 12.
    ''' </summary>
    Private Sub AttVersao12()
        Status("Verificação da atualização BD-12")

        Dim sVersao As String = BancoDados.PegarCampo("4_confs", "dVersaoBD", "*id_4_confs", 1, -1, True, 1)
        If sVersao >= 12 Then Return

        Status("Muda a versão do BD")
        BancoDados.AtualizarDados("4_confs", "dVersaoBD", "12", "*id_4_confs", 1)

        Status("Exclui os campos de rateio")
        ' All six dRateio1 to dRateio6 columns are dropped, along with every value they held.
        ' Nothing is copied elsewhere first.
        BancoDados.ExcluirCampo("1_loterias", "dRateio1")
        BancoDados.ExcluirCampo("1_loterias", "dRateio2")
        BancoDados.ExcluirCampo("1_loterias", "dRateio3")
        BancoDados.ExcluirCampo("1_loterias", "dRateio4")
        BancoDados.ExcluirCampo("1_loterias", "dRateio5")
        BancoDados.ExcluirCampo("1_loterias", "dRateio6")

        Status("Atualização BD-12 finalizada")
    End Sub

    ''' <summary>
    ''' Sets the minimum value for two 1_loterias rows. Runs only when the stored version is below
    ''' 13.
    ''' </summary>
    Private Sub AttVersao13()
        Status("Verificação da atualização BD-13")

        Dim sVersao As String = BancoDados.PegarCampo("4_confs", "dVersaoBD", "*id_4_confs", 1, -1, True, 1)
        If sVersao >= 13 Then Return

        Status("Muda a versão do BD")
        BancoDados.AtualizarDados("4_confs", "dVersaoBD", "13", "*id_4_confs", 1)

        Status("Atualiza mínimo de acertos")
        ' Rows 5 and 6 both get "3". These are the only rows this version touches.
        BancoDados.AtualizarDados("1_loterias", "dMinPremio", "3", "*id_1_loterias", 5)
        BancoDados.AtualizarDados("1_loterias", "dMinPremio", "3", "*id_1_loterias", 6)

        Status("Atualização BD-13 finalizada")
    End Sub

    ''' <summary>
    ''' Adds dMaxBolao to 4_volantes and rewrites the full layout of row 1. Runs only when the
    ''' stored version is below 14.
    ''' </summary>
    Private Sub AttVersao14()
        Status("Verificação da atualização BD-14")

        Dim sVersao As String = BancoDados.PegarCampo("4_confs", "dVersaoBD", "*id_4_confs", 1, -1, True, 1)
        If sVersao >= 14 Then Return

        Status("Muda a versão do BD")
        BancoDados.AtualizarDados("4_confs", "dVersaoBD", "14", "*id_4_confs", 1)

        Status("Cria o campo MaxBolao")
        ' The column is created as String before any value is written to it. Rows 2 to 7 are
        ' filled just below; row 1 is filled at the end of the method, together with the rest of
        ' its fields.
        BancoDados.CriarCampo("4_volantes", "dMaxBolao", "String")

        Status("Volantes: MaxBolao")
        ' Rows 2 and 7 get "100", and rows 3 to 6 get "0".
        BancoDados.AtualizarDados("4_volantes", "dMaxBolao", "100", "*id_4_volantes", 2)
        BancoDados.AtualizarDados("4_volantes", "dMaxBolao", "0", "*id_4_volantes", 3)
        BancoDados.AtualizarDados("4_volantes", "dMaxBolao", "0", "*id_4_volantes", 4)
        BancoDados.AtualizarDados("4_volantes", "dMaxBolao", "0", "*id_4_volantes", 5)
        BancoDados.AtualizarDados("4_volantes", "dMaxBolao", "0", "*id_4_volantes", 6)
        BancoDados.AtualizarDados("4_volantes", "dMaxBolao", "100", "*id_4_volantes", 7)

        Status("Volante: Lotofácil (2017)")
        ' Row 1 is rewritten field by field, each field with its own update call. A field listed
        ' here replaces what the row held before. Fields not listed keep their earlier values.
        BancoDados.AtualizarDados("4_volantes", "dDescricao", "Lotofácil (2017)", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dPrefixo", "lf", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dQuadrosVolante", "2", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dMPLX", "1", "*id_4_volantes", 1)
        ' Multi-part values are passed as pipe-separated text exactly as written. Some end with a
        ' trailing pipe, such as "1|21|", and some do not, such as "3|2". Whatever code reads them
        ' back has to split them in the same form.
        BancoDados.AtualizarDados("4_volantes", "dMP01", "1|21|", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dMP02", "24|21|", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dMP03", "31|21|", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dMP04", "50|21|", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dMP05", "1|76|", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dMP06", "1|84|", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dMP07", "1|93|", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dMP08", "1|98|", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dMP09", "1|102|", "*id_4_volantes", 1)
        ' Slots dMP10 to dMP16 get the literal text '' instead of a pipe-separated pair. The same
        ' literal is used below for dNumeroAA3, dNumeroAA4, dNumeroAAE, dNumeroABE, dNumeroBAE and
        ' dCotasLAA.
        BancoDados.AtualizarDados("4_volantes", "dMP10", "''", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dMP11", "''", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dMP12", "''", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dMP13", "''", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dMP14", "''", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dMP15", "''", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dMP16", "''", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dNumeroAA", "63|26|", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dNumeroAB", "63|44|", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dNumeroBA", "11|24|", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dDifNumL", "5", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dDifNumC", "5", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dNumeroAA2", "63|51|", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dNumeroAA3", "''", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dNumeroAA4", "''", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dQM", "3|2", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dQV", "4|3", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dOrdemLinha", "0", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dNumeroAAE", "''", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dNumeroABE", "''", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dNumeroBAE", "''", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dQtdLinhasE", "1", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dQtdColE", "1", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dTamCartao", "81|140|", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dQtdCV", "2", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dCotasDAA", "11|98", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dCotasDAB", "18|98", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dCotasUAA", "11|102", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dCotasUAB", "68|102", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dCotasLAA", "''", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dMarcaAA", "11|76|", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dMarcaAB", "50|76|", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dTeimoAA", "11|93|", "*id_4_volantes", 1)
        BancoDados.AtualizarDados("4_volantes", "dTeimoAB", "50|93|", "*id_4_volantes", 1)
        ' dTeimoOP holds four values separated by pipes, with no trailing pipe.
        BancoDados.AtualizarDados("4_volantes", "dTeimoOP", "3|6|9|12", "*id_4_volantes", 1)
        ' This is the last of rows 1 to 7 to get a dMaxBolao value. With the updates above, every
        ' one of those rows now holds an explicit value in the new column.
        BancoDados.AtualizarDados("4_volantes", "dMaxBolao", "25", "*id_4_volantes", 1)

        ' Final status message for version 14.
        Status("Atualização BD-14 finalizada")
    End Sub

End Module
