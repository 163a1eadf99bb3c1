''' <summary>
''' Lets the user pick a combination file from DirCombs, loads its records into ArqCombs and turns
''' them into a printable report handed to fmImpInformacoes. The load click fills ArqCombs and
''' enables printing, and a new selection disables printing again, so a print always follows a load.
''' The print click lays the combinations out in 2 or 4 columns and passes them through a new
''' Formulario key. The key received in the constructor is released when the form closes.
''' </summary>
Public Class fm4_implista
  ''' <summary>
  ''' Key number from the constructor, released on close.
  ''' </summary>
  Dim nC As Long = 0
  Structure strImpressao
    Dim Linhas As Integer
    Dim S() As String
  End Structure
  ''' <summary>
  ''' S is filled from index 1 and index 0 stays unused, while Linhas holds the count of stored
  ''' combinations.
  ''' </summary>
  Dim ArqCombs As strImpressao
  Public Sub New(NumeroChave As Long)

    ' Essa chamada é exigida pelo Windows Form Designer.
    InitializeComponent()

    ' Adicione qualquer inicialização após a chamada InitializeComponent().
    nC = NumeroChave
  End Sub

  Private Sub fm4_implista_Closed(sender As Object, e As EventArgs) Handles Me.Closed
    Formulario.DestruirChave(nC)
  End Sub

  Private Sub bCarregar_Click(sender As Object, e As EventArgs) Handles bCarregar.Click
    Dim NomeArquivo As String
    If dArquivo.SelectedItem Is Nothing Then
      Exit Sub
    End If
    bImprimir.Enabled = False
    bCarregar.Enabled = False
    dArquivo.Enabled = False
    NomeArquivo = DirCombs & "\" & dArquivo.SelectedItem
    Dim Linha As Integer
    Dim S As String = ""
    Try
      FileOpen(44, NomeArquivo, OpenMode.Input, OpenAccess.Read, OpenShare.LockRead)
      ' The first record is read and discarded before the loop.
      Input(44, S)
      While Not EOF(44)
        Linha += 1
        S = ""
        Input(44, S)
        ' Records after the "#INFS#" marker are not loaded as combinations.
        If S = "#INFS#" Then
          Exit While
        End If
        With ArqCombs
          ReDim Preserve .S(Linha)
          .Linhas = Linha
          ' Example: "05|100|" becomes "05|00|", then "05-00-", then losing its last character
          ' gives "05-00", so each record needs at least one character.
          S = Replace(S, "100", "00")
          .S(Linha) = S
          .S(Linha) = Replace(.S(Linha), "|", "-")
          .S(Linha) = .S(Linha).Substring(0, Len(.S(Linha)) - 1)
          lStatus.Text = Format(Linha, "###,###,###,##0") & " combinações carregadas"
          ' The buttons and list were disabled above, so DoEvents only refreshes the status label
          ' without starting another load.
          Application.DoEvents()
        End With
      End While
    Finally
      FileClose(44)
      bCarregar.Enabled = True
      dArquivo.Enabled = True
    End Try
    If Linha > 0 Then
      bImprimir.Enabled = True
    End If
  End Sub

  Private Sub bImprimir_Click(sender As Object, e As EventArgs) Handles bImprimir.Click
    Dim Ip As New strImpInformacoes
    Dim cL As Integer
    Dim cC As Integer
    Dim cM2 As Integer
    Ip.Relatorio = lTitulo.Text
    Ip.Final = "Arquivo: " & dArquivo.Text
    If dApostadores.Text <> "" Then
      Ip.Final &= " | " & dApostadores.Text
    End If
    Ip.SemLinhas = True
    ' The field count of the first combination picks the layout, with more than 15 numbers giving
    ' one wide pair of columns.
    Dim ArrCombs() As String = Split(ArqCombs.S(1), "-")
    If ArrCombs.Length > 15 Then
      With Ip.Retrato
        .Colunas = 2
        ReDim .TitulosDsc(.Colunas)
        ReDim .TitulosTam(.Colunas)
        .TitulosTam(1) = 15
        .TitulosDsc(1) = "#"
        .TitulosTam(2) = 150
        .TitulosDsc(2) = "Combinação"
        .Linhas = ArqCombs.Linhas
        ReDim .Itens(.Linhas, .Colunas)
        For cL = 1 To .Linhas
          .Itens(cL, 1) = cL
          .Itens(cL, 2) = ArqCombs.S(cL)
        Next
      End With
    Else
      With Ip.Retrato
        .Colunas = 4
        ReDim .TitulosDsc(.Colunas)
        ReDim .TitulosTam(.Colunas)
        .TitulosTam(1) = 10
        .TitulosDsc(1) = "#"
        .TitulosTam(2) = 80
        .TitulosDsc(2) = "Combinação"
        .TitulosTam(3) = .TitulosTam(1)
        .TitulosDsc(3) = .TitulosDsc(1)
        .TitulosTam(4) = .TitulosTam(2)
        .TitulosDsc(4) = .TitulosDsc(2)
        .Linhas = ArqCombs.Linhas
        ReDim .Itens(.Linhas, .Colunas)
        cM2 = 0
        cL = 0
' Each pass fills 40 rows, with combinations going down columns 1-2 first and then down columns
' 3-4, while cM2 shifts the next block down 40 rows.
Inicio:
        For cC = 1 To 40
          cL += 1
          If cL > .Linhas Then
            ' With 100 combinations, the second block stops at cC = 21, giving 20 + 40 = 60 rows.
            .Linhas = cC - 1 + cM2
            If ArqCombs.Linhas < 40 Then
              .Linhas = ArqCombs.Linhas
            End If
            GoTo Fim
          End If
          .Itens(cC + cM2, 1) = cL
          .Itens(cC + cM2, 2) = ArqCombs.S(cL)
        Next
        For cC = 1 To 40
          cL += 1
          If cL > .Linhas Then
            ' With 50 combinations, the right side ends at 41-50, and the row count becomes 40 for
            ' the full left side.
            .Linhas = 40 + cM2
            GoTo Fim
          End If
          .Itens(cC + cM2, 3) = cL
          .Itens(cC + cM2, 4) = ArqCombs.S(cL)
        Next
        cM2 += 40
        GoTo Inicio
      End With
Fim:
    End If

    ' More than 30 marks moves the layout to landscape.
    If Loteria.QtdMarca > 30 Then
      Ip.Paisagem = Ip.Retrato
      Ip.Retrato = Nothing
    End If

    ' The report travels in Objeto1 of the new key, which fmImpInformacoes receives.
    Dim C As Long = Formulario.AdquirirChave()
    Formulario.Chave(C).Ativo = True
    Formulario.Chave(C).Objeto1 = Ip
    Formulario.Chave(C).Formulario = New fmImpInformacoes(C)
    AtivarFormulario(C)
  End Sub

  Private Sub fm4_implista_Load(sender As Object, e As EventArgs) Handles Me.Load
    Dim Arquivos() As String = IO.Directory.GetFileSystemEntries(DirCombs, "*" & Loteria.Prefixo & "*" & ExtSoftware)
    For C As Integer = 0 To Arquivos.Length - 1
      dArquivo.Items.Add(IO.Path.GetFileName(Arquivos(C)))
    Next
  End Sub

  Private Sub dArquivo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles dArquivo.SelectedIndexChanged
    bImprimir.Enabled = False
    lStatus.Text = "Aguardando..."
  End Sub
End Class
