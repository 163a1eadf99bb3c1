' Holds the application's shared state, which is created once at module initialization: constants,
' lottery and print record layouts, helper objects, service addresses and working folders. The
' support code constant is passed to the constructors of the Criptografia, Formulario and Base64
' helpers. SoftCodigoZ is embedded in the ad, update and activation addresses. Loteria is the
' single record that describes the lottery currently in use.
Imports System
Imports System.IO.Compression

Module mdVariaveis

    Public Const CodSuporte As String = "C0150a6cd9Zulu123Alfa987"

    ''' <summary>
    ''' Inserted into three of the service addresses below, so changing it changes the query they
    ''' send.
    ''' </summary>
    Public Const SoftCodigoZ As Integer = 2
    Public Const SoftCodigoTAB As String = "4_confs"
    ''' <summary>
    ''' In VB.NET the trailing As String applies to all four names, so each is a String that starts
    ''' as Nothing.
    ''' </summary>
    Public SoftCodigoAL, SoftCodigoPC, SoftCodigoPC_Nome, SoftCodigoPC_Estacao As String
    Public SoftCodigoX As Long
    '*****************************************


    Structure StrImportarArquivoLoteria
        ''' <summary>
        ''' Describes one imported contest, with its numbers in the Numeros array, which must be
        ''' sized before use.
        ''' </summary>
        Dim Concurso As Integer
        Dim Data As String
        Dim Numeros() As Integer
        Dim NumerosOC As String
        Dim NumerosOS As String
        Dim Rateio As String
        Dim Acm As Integer
    End Structure

    Enum QualAjuda As Integer
        ''' <summary>
        ''' Values step by 10, which leaves room for new help topics between existing ones.
        ''' </summary>
        Contagem = 10
        Grupos = 20
        RepNum = 30
        RepCasas = 40
        NumCasas = 50
        Somatorio = 60
        CFechada = 70
        CFCasa = 80
        CFGrupo = 90
        CAleatoria = 100
        CFiltros = 110
    End Enum

    Structure vLoteria
        Dim ID As Integer
        Dim ArquivoCFD As String
        Dim ArquivoLoteria As String
        Dim ArquivoLoteria2 As String
        Dim VlAposta As Double
        ''' <summary>
        ''' The array members of this structure are declared without a size, so they are Nothing
        ''' until they are ReDim'd.
        ''' </summary>
        Dim PropAposta() As Double
        Dim Nome As String
        Dim Prefixo As String
        Dim NTotal As Integer
        Dim QtdMarca As Integer     'Quantidade de números a marcar como inicial para o jogo
        Dim QtdMarcaMax As Integer  'Quantidade máxima de números marcado para o jogo
        Dim PremioZero As Boolean
        Dim BinMax As Long
        Dim Sto As Integer
        Dim MnSto As Integer
        Dim Corte As Integer        'Quantidade máxima de marcas para o chamado Corte Ótimo para economia de combinações
        Dim CorteE As Integer        'Quantidade máxima de marcas para o chamado Corte Ótimo para economia de combinações
        Dim UltConcN As Integer
        Dim UltConc As Integer
        Dim Acm() As Boolean
        Dim DataCnc() As String
        Dim ConcursosOC() As String
        Dim ConcursosOS() As String
        Dim ConcursosBH() As String
        Dim EspelhosOC() As String
        Dim Rateio() As String
        Dim RateioMedio() As Double
        Dim ParteEspecial() As String
        Dim QuadQTDh As Integer     'Número de Quadros Horizontais para o Quadro de Contagem
        Dim QuadQTDv As Integer     'Número de Quadros Verticais para o Quadro de Contagem
        Dim QuadNPQh As Integer     'Número de Números por Quadro Horizontal para o Quadro de Contagem
        Dim QuadNPQv As Integer     'Número de Números por Quaro Vertical para o Quadro de Contagem
    End Structure
    ''' <summary>
    ''' Because vLoteria is a Structure, assigning Loteria copies its scalar fields, while its
    ''' arrays stay shared references.
    ''' </summary>
    Public Loteria As vLoteria
    '*****************************************

    ''' <summary>
    ''' Definição de Impressão
    ''' </summary>
    ''' <remarks></remarks>
    Structure strImpInformacoes
        Dim Relatorio As String
        Dim Paisagem As strImpInformacoesPR
        Dim Retrato As strImpInformacoesPR
        Dim Final As String
        Dim SemLinhas As Boolean
    End Structure
    Structure strImpInformacoesPR
        Dim Colunas As Long
        Dim Linhas As Long
        Dim TitulosDsc() As String
        Dim TitulosTam() As String
        ''' <summary>
        ''' Two-dimensional grid of report cells, addressed as row and column.
        ''' </summary>
        Dim Itens(,) As String
        Dim LinhaGrande As Integer
        Dim RGB As Boolean
    End Structure


    ''' <summary>
    ''' Declared without New, so it stays Nothing until it is assigned elsewhere.
    ''' </summary>
    Public BancoDados As MileLio.BancoDados
    Public Criptografia As New MileLio.Criptografia(CodSuporte)
    Public Formulario As New MileLio.Formulario(CodSuporte)
    ''' <summary>
    ''' Day and month are joined as text without a separator, so the constructor argument changes
    ''' each day.
    ''' </summary>
    Public ARFCS As New ARFCSeries.ARFCSeries(Date.Now.Day & Date.Now.Month)

    Public CMDConfig As Boolean = False

    Public CriptoB64 As New MileLio.Base64(CodSuporte)

    Public SoftSite As String = "http://www.site-programa.example/"
    ''' <summary>
    ''' Evaluated once when the module initializes, so a value assigned to SoftCodigoPC_Nome later
    ''' does not reach this string.
    ''' </summary>
    Public SoftSiteAnuncios As String = "http://www.site-programa.example/anuncios/?e=" & SoftCodigoPC_Nome & "&p=ARF" & SoftCodigoZ
    ''' <summary>
    ''' If(a, b) returns the app setting whenever the key exists and falls back to the default only
    ''' when it is missing, which lets configuration redirect these services.
    ''' </summary>
    Public SoftSiteVrfVersao As String = If(Configuration.ConfigurationManager.AppSettings("SoftSiteVrfVersao"), "http://www.site-programa.example/downloads/setup/versao.txt")
    Public SoftSiteUpdate As String = If(Configuration.ConfigurationManager.AppSettings("SoftSiteUpdate"), "https://funcoes-nuvem.example/vrfUpdLinks?arf=" & SoftCodigoZ)
    Public SoftSiteAtivacao As String = If(Configuration.ConfigurationManager.AppSettings("SoftSiteAtivacao"), "https://funcoes-nuvem.example/vrfAtivacao?arf=" & SoftCodigoZ)
    Public SoftTitulo As String = "NorlaVan Loterias"
    Public Const SoftPTitulo As String = "NorlaVan Loterias"
    Public SoftIcone As Icon
    ''' <summary>
    ''' The 26 primes up to 101.
    ''' </summary>
    Public NumPrimos() As Integer = {2, 3, 5, 7, 11, 13, 17, 19, 23, 29, 31, 37, 41, 43, 47, 53, 59, 61, 67, 71, 73, 79, 83, 89, 97, 101}
    Public ipConn As String = "*"
    Public ExtSoftware As String = ".arfl"
    Public ExtImagens As String = ".arfl"
    ''' <summary>
    ''' Each folder path ends in a backslash, so a file name can be appended directly.
    ''' </summary>
    Public DirLocal As String = Application.StartupPath & "\"
    Public DirArquivos As String = Application.StartupPath & "\arquivos\"
    Public DirCombs As String = Application.StartupPath & "\combs\"
    Public DirFiltros As String = Application.StartupPath & "\filtros\"
    Public DirLogs As String = Application.StartupPath & "\logs\"
    Public EspacoBranco As String = "                                                                                                                                                                                                   "
    ''' <summary>
    ''' Concatenates the day-of-year digits with the year digits and converts the text to Long when
    ''' assigning.
    ''' </summary>
    Public SoftCodigoXT As Long = Date.Now.DayOfYear & Date.Now.Year
    Public Const MinID As Long = 1000000

    Public ObjPA As Panel
    Public ObjGR As Panel
    Public ObjLoteria As ToolStripItem
    Public DataHoje As Date
    ''' <summary>
    ''' Groups thousands and always shows two decimals, so 1234.5 becomes "1,234.50", with
    ''' separators that follow the current culture.
    ''' </summary>
    Public Const FormatoValor As String = "###,###,##0.00"
    Public Const FormatoNumero As String = "###,###,###,##0"


    ''' <summary>
    ''' Binds the ANSI FindWindowA from user32, which returns zero when no top-level window matches;
    ''' passing Nothing for one argument leaves that criterion unused.
    ''' </summary>
    Public Declare Function FindWindow Lib "user32.dll" Alias "FindWindowA" (<Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.LPStr)> ByVal lpClassName As String, <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.LPStr)> ByVal lpWindowName As String) As Integer

End Module
