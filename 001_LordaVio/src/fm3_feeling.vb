' Lets the user pick lottery numbers by hand in the ListaPNF grid, where a violet item color marks
' a pick, and collects finished picks as dash-separated combinations in Lista that can be saved to
' and loaded from files under DirCombs. Each time the pick changes, Feeling passes the picked
' numbers as a filter to a hidden fm2_contagem window through a new Formulario key and shows up to
' 12 of its results in ListaF, with the picked numbers stripped out. The form is tied to the key
' number given to its constructor, which it releases on close, and Load opens the file named in
' that key's InfC1 when there is one. SelN must stay equal to the number of violet items, so every
' handler that recolors the grid also resets or adjusts it.
Imports System.IO
Public Class fm3_feeling
    '---ESTE FORMULÁRIO PODE SER CHAMADO VIA CHAVE---
    Dim nC As Long = 0
    ''' <summary>
    ''' Count of violet items in ListaPNF; each handler that recolors the grid keeps it in step.
    ''' </summary>
    Dim SelN As Integer 'Selecionados

    Public Sub New(ByVal NumeroChave As Long)
        ' Esta chamada é exigida pelo Windows Form Designer.
        InitializeComponent()

        ' Adicione qualquer inicialização após a chamada InitializeComponent().
        nC = NumeroChave

    End Sub

    Private Sub fm3_feeling_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        '--REMOVE A CHAVE---
        Formulario.DestruirChave(nC)
    End Sub

    Private Sub fm3_feeling_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim i As Integer
        ' Numbers run from 1 to NTotal; 100 is shown as "00", is turned back into "100" wherever
        ' picks are read, and maps to index 99 in Lista_DoubleClick.
        For i = 1 To Loteria.NTotal
            If i = 100 Then
                ListaPNF.Items.Add("00")
            Else
                ListaPNF.Items.Add(Format(i, "00"))
            End If
        Next

        If Loteria.QtdMarca = 15 Then
            ListaPNF.Width = 120
            ListaPNF.Left = 48
        End If

        ' When the key carries a file name, its combinations are loaded and the list tab is shown.
        If Formulario.Chave(nC).InfC1 <> "" Then
            Abrir(Formulario.Chave(nC).InfC1)
            TabC.SelectTab(1)
        End If
    End Sub

    ''' <summary>
    ''' Reads the layout bSalvar writes: a first field with the combination count shown in lCombs,
    ''' then one pipe-separated line per combination ending in a pipe, up to the "#INFS#" marker;
    ''' lines after the marker are not read. For example "05|12|33|" becomes "05-12-33".
    ''' </summary>
    Public Sub Abrir(ByVal Arquivo)
        Lista.Items.Clear()
        ' bSalvar uses file number 5 too; the Finally closes it even if a read fails.
        FileOpen(5, DirCombs & Arquivo, OpenMode.Input, OpenAccess.Read, OpenShare.LockRead)
        Try
            Dim Fld As String = ""
            Input(5, Fld)
            lCombs.Text = Fld
            Fld = ""
            While Not EOF(5)
                Input(5, Fld)
                If Fld = "#INFS#" Then Exit While
                Fld = Replace(Fld, "|", "-")
                Fld = Fld.Remove(Len(Fld) - 1, 1)
                Lista.Items.Add(Fld)
            End While
        Finally
            FileClose(5)
        End Try
    End Sub

    Private Sub ListaPNF_DoubleClick(sender As Object, e As EventArgs) Handles ListaPNF.DoubleClick
        ' The item color is the only record of a pick, so toggling it moves SelN by one in the
        ' same direction.
        If ListaPNF.FocusedItem.ForeColor = Color.Violet Then
            SelN -= 1
            ListaPNF.FocusedItem.ForeColor = Color.Black
        Else
            SelN += 1
            ListaPNF.FocusedItem.ForeColor = Color.Violet
        End If
        lNumeros.Text = Format(SelN, "###,###,###,##0") & " número(s)"
        Feeling()
    End Sub

    Public Sub Feeling()
        ' A runtime error jumps to L0, which closes the child window and then tidies ListaF.
        On Error GoTo L0
        ListaF.Items.Clear()
        If SelN = 0 Then
            Exit Sub
        ElseIf ckAmplo.Checked Or ckReduzido.Checked Then
            ' Both branches reject SelN of MnSto or more; with MnSto = 5, four picks pass and a
            ' fifth yields "N/A".
            If SelN > Loteria.MnSto - 1 Then 'Validar
                ListaF.Items.Add("N/A")
                Exit Sub
            End If
        ElseIf ckMovel.Checked Then
            If SelN >= Loteria.MnSto Then
                ListaF.Items.Add("N/A")
                Exit Sub
            End If
        End If

        Dim i, k, l As Integer
        Dim Filter As String = ""
        Dim num As String = ""
        For i = 0 To ListaPNF.Items.Count - 1
            If ListaPNF.Items(i).ForeColor = Color.Violet Then
                num = ListaPNF.Items(i).Text
                If num = "00" Then num = "100"
                ' Picks 05, 12 and 00 give "05-12-100" once the trailing dash is dropped below;
                ' SelN > 0 here, so that dash exists.
                Filter &= num & "-"
            End If
        Next
        Filter = Filter.Remove(Len(Filter) - 1, 1)

        '--------MONTA A LISTA-----------
        'Número|N°Ocorrências|Ação_ gráf.|agrupamento|filtro|seq_ 2 casas|Seq_ 3 casas|última_ faixa|últ_ faixa_ SETRES|
        'UltimoConcurso|intervalo_ faixas|ordenação|faixa_Média|último_ concurso_ ouro

        'Número|Freq|Refresh|InfoAdc1(Agrupamento/última seq numérica sorteada)|InfoAdc2(Filtro aplicado)|InfoAdc3(Concursos consid ex.2*seq/4seg)|InfoAdc4(seq ouro duque)|...|InfoAdc8(último trinca-ouro, se houver.)
        Dim ChaveA As Long = Formulario.AdquirirChave
        ' The child's parameters go into its key's InfC fields before the window is shown.
        Formulario.Chave(ChaveA).Ativo = True
        Dim Frm As Form = New fm2_contagem(ChaveA)
        Formulario.Chave(ChaveA).InfC1 = "1" 'É filha do fm3_List
        Formulario.Chave(ChaveA).InfC4 = "LISTA" 'Filtro de entrada
        Select Case True
            Case ckAmplo.Checked 'Amplo
                ' The group size is one more than the number of picks, so 3 picks give
                ' "4|05-12-100".
                Formulario.Chave(ChaveA).InfC2 = (SelN + 1) & "|" & Filter
                Formulario.Chave(ChaveA).InfC3 = Loteria.UltConc / 4 '/4 Varre apenas 1 ano, afim de evitar a contagem de todos os concursos quando interrompidos.
                Formulario.Chave(ChaveA).InfC5 = "1|" & Loteria.Sto 'Seq para contagem

            Case ckMovel.Checked 'Móvel, com sequencia de duques, menor giro entre as casas em 2, no modo amplo nao dá pra fazer.
                ' After the loop above, num holds only the last picked number, not the whole
                ' filter.
                Formulario.Chave(ChaveA).InfC2 = "2|" & num
                ' The counting range runs from SelN to SelN + 1, e.g. "3|4" for three picks.
                Formulario.Chave(ChaveA).InfC5 = SelN & "|" & SelN + 1

            Case ckReduzido.Checked 'Reduzido, agrupo = N° Casas
                Formulario.Chave(ChaveA).InfC2 = (SelN + 1) & "|" & Filter
                Formulario.Chave(ChaveA).InfC5 = "1|" & SelN + 1

        End Select

        Select Case True
            Case ckAmplo.Checked
                lInfo.Text = "Agrupamento: " & SelN + 1 & " e Últimos concursos: " & Loteria.UltConc / 4 & vbNewLine
                lInfo.Text &= "Filtro: " & Filter & vbNewLine
                lInfo.Text &= "Casas para contagem: 1 até " & Loteria.Sto

            Case ckMovel.Checked
                lInfo.Text = "Agrupamento: 2 (duque)" & vbNewLine
                lInfo.Text &= "Filtro: " & Filter & vbNewLine
                lInfo.Text &= "Casas para contagem: " & SelN & " até " & SelN + 1 & vbNewLine

            Case ckReduzido.Checked
                lInfo.Text = "Agrupamento: " & SelN + 1 & vbNewLine
                lInfo.Text &= "Filtro: " & Filter & vbNewLine
                lInfo.Text &= "Casas para contagem: 1 até " & SelN + 1

        End Select

        Frm.ShowInTaskbar = False
        Frm.Text = "Buscando..."
        Frm.WindowState = FormWindowState.Minimized
        ' The window is minimized and kept out of the taskbar; after Show returns, the key's
        ' Objeto2 is read as the result list.
        Frm.Show()

        Dim LV As ListView = Formulario.Chave(ChaveA).Objeto2
        With LV
            ' Each result is cloned before it goes into ListaF; the picked numbers are then cut
            ' from the clone's text and doubled dashes are collapsed, so "05-12-33" with 05 and 12
            ' picked becomes "-33".
            For i = 0 To .Items.Count
                ListaF.Items.AddRange({.Items(i).Clone})
                With ListaF.Items(i)
                    For l = 0 To ListaPNF.Items.Count - 1
                        If ListaPNF.Items(l).ForeColor = Color.Violet Then
                            num = ListaPNF.Items(l).Text
                            If num = "00" Then num = "100"
                            .Text = Replace(.Text, num, "")
                            .Text = Replace(.Text, "--", "-")
                        End If
                    Next
                End With

                ' Stops once 12 results are in ListaF.
                If ListaF.Items.Count = 12 Then Exit For
            Next
        End With

' Reached both after the copy loop and through the error handler.
L0:     Frm.Close()

        With ListaF
' Results made only of picked numbers end up as "" or "-" and are dropped; after each removal the
' scan restarts from the top, because removing an item shifts the later indexes.
L1:         Do
                For i = 0 To ListaF.Items.Count - 1
                    If .Items(i).Text = "" Or .Items(i).Text = "-" Then
                        .Items(i).Remove()
                        GoTo L1
                    End If
                Next
                Exit Do
            Loop

            ' An empty result is shown as "N/A", the same marker as the rejected cases above.
            If .Items.Count = 0 Then .Items.Add("N/A")
        End With

        fObjPA(False)

    End Sub

    Private Sub bAdd_Click(sender As Object, e As EventArgs) Handles bAdd.Click
        ' A combination is accepted only with between QtdMarca and QtdMarcaMax picks; it is stored
        ' dash-joined, the lCombs counter goes up by one, and the grid is cleared.
        If SelN >= Loteria.QtdMarca And SelN <= Loteria.QtdMarcaMax Then
            Dim x As Integer
            Dim dado As String = ""
            Dim num As String
            For x = 0 To ListaPNF.Items.Count - 1
                If ListaPNF.Items(x).ForeColor = Color.Violet Then
                    num = ListaPNF.Items(x).Text
                    If num = "00" Then num = "100"
                    dado &= num & "-"
                End If
            Next
            dado = dado.Remove(Len(dado) - 1, 1)
            Lista.Items.Add(dado)
            lCombs.Text += 1
            bLimpar_Click(sender, e)
        Else
            ' The message lists a range only when the lottery allows more than one count.
            If Loteria.QtdMarca <> Loteria.QtdMarcaMax Then
                MsgBox("Selecione entre " & Loteria.QtdMarca & " a " & Loteria.QtdMarcaMax & " números para formar uma combinação. Foram selecionados " & SelN & " números.", MsgBoxStyle.Information, SoftTitulo)
                ListaPNF.Refresh()
            Else
                MsgBox("Selecione " & Loteria.QtdMarca & " números para formar uma combinação. Foram selecionados " & SelN & " números.", MsgBoxStyle.Information, SoftTitulo)
                ListaPNF.Refresh()
            End If
        End If
    End Sub

    Private Sub Lista_DoubleClick(sender As Object, e As EventArgs) Handles Lista.DoubleClick
        ' Loads a stored combination back into the grid: all items are reset, then number n colors
        ' item n - 1. A bad entry ends the loop silently, and SelN equals the numbers colored up
        ' to that point.
        If Lista.SelectedIndex = -1 Then Exit Sub
        Try
            Dim wDados() As String

            SelN = 0
            For x = 0 To ListaPNF.Items.Count - 1
                ListaPNF.Items(x).ForeColor = Color.Black
            Next
            wDados = Split(Lista.SelectedItem, "-")
            For x = 0 To wDados.Length - 1
                SelN += 1
                ListaPNF.Items(CInt(wDados(x)) - 1).ForeColor = Color.Violet
            Next

        Catch ex As Exception

        End Try
        lNumeros.Text = Format(SelN, "###,###,###,##0") & " número(s)"
        TabC.SelectTab(0)
    End Sub

    Private Sub Lista_KeyDown(sender As Object, e As KeyEventArgs) Handles Lista.KeyDown
        If Lista.SelectedIndex = -1 Then Exit Sub
        ' Delete removes the selected combination and lowers the count in lCombs to match.
        If e.KeyCode = Keys.Delete Then
            Try
                Lista.Items.RemoveAt(Lista.SelectedIndex)
                lCombs.Text -= 1
            Catch ex As Exception

            End Try
        End If
    End Sub

    Private Sub bSalvar_Click(sender As Object, e As EventArgs) Handles bSalvar.Click
        Dim TxtSaida, Num As String
        Dim x As Integer

        ' With nothing to save, no file is written and the final message reports "*Sem arquivo*".
        If Lista.Items.Count = 0 Then
            TxtSaida = "*Sem arquivo*"
        Else
            ' The file is written first under a free default name and then renamed in the loop
            ' below.
            Dim Arq As String = NomeArquivoLivre(DirCombs, Loteria.Prefixo & "_Feeling_", Directory.GetFiles(DirCombs).Length, "000")
            FileOpen(5, DirCombs & Arq, OpenMode.Output, OpenAccess.Write, OpenShare.LockWrite)
            ' The layout Abrir reads back is the count, one "n|n|...|" line per combination,
            ' "#INFS#", the word "Feeling" and the save time.
            WriteLine(5, Lista.Items.Count)
            For x = 0 To Lista.Items.Count - 1
                Num = Lista.Items(x)
                Num = Replace(Num, "-", "|")
                Num &= "|"
                WriteLine(5, Num)
            Next
            WriteLine(5, "#INFS#")
            WriteLine(5, "Feeling")
            WriteLine(5, Date.Now)
            FileClose(5)

            Do
                TxtSaida = InputBox("Qual o nome que você deseja para esta combinação?" & vbNewLine & vbNewLine & "Total de combinações: " & lCombs.Text, SoftTitulo, Path.GetFileNameWithoutExtension(Arq))
                TxtSaida = Trim(TxtSaida)
                ' Keeping the default name skips the rename.
                If TxtSaida = Path.GetFileNameWithoutExtension(Arq) Then
                    GoTo L1
                End If

                If Len(TxtSaida) > 0 Then
                    ' The prefix is added only if "prefix_" appears nowhere in the name, and the
                    ' extension is always appended, so with prefix P the name "x" becomes "P_x"
                    ' plus the extension.
                    If InStr(TxtSaida, Loteria.Prefixo & "_") = 0 Then TxtSaida = Loteria.Prefixo & "_" & TxtSaida
                    TxtSaida &= ExtSoftware
                    ' An existing name or a failed rename asks again; an empty answer, which also
                    ' covers cancelling the InputBox, keeps the default name through L0.
                    If File.Exists(DirCombs & TxtSaida) Then
                        MsgBox("Este nome já existe, escolha outro, ou deixe o padrão.", MsgBoxStyle.Exclamation, SoftTitulo)
                    Else
                        Try 'evitando o erro de janela de diálogo no rename
                            Rename(DirCombs & Arq, DirCombs & TxtSaida)
                        Catch ex As Exception
                            MsgBox("Algo de errado aconteceu, tente novamente.", MsgBoxStyle.Exclamation, SoftTitulo)
                            Continue Do
                        End Try
                        Exit Do
                    End If
                Else
                    GoTo L0
                End If

            Loop

            ' Skips L0 after a successful rename, so TxtSaida keeps the new name.
            GoTo L1

L0:         TxtSaida = Arq
        End If

L1:     MsgBox("Processo concluido com sucesso." & vbNewLine & Date.Now & vbNewLine & vbNewLine & "Arquivo: " & TxtSaida, MsgBoxStyle.Information, SoftTitulo)
    End Sub

    Private Sub bLimpar_Click(sender As Object, e As EventArgs) Handles bLimpar.Click
        ' Clears the picks without calling Feeling, so ListaF keeps its last results.
        SelN = 0
        For x = 0 To ListaPNF.Items.Count - 1
            ListaPNF.Items(x).ForeColor = Color.Black
        Next
        lNumeros.Text = Format(SelN, "###,###,###,##0") & " número(s)"
    End Sub

    Private Sub btnAjuda_Click(sender As Object, e As EventArgs) Handles btnAjuda.Click
        Dim Txt As String
        Txt = ">> Os itens sublinhados, quando disponíveis, fornecem ajuda local." & vbNewLine
        Txt &= ">> A combinação por feeling é uma forma de escolher os números que deseja, porém com o auxílio do sistema ao buscar na 'Análise geral dos números' números que combinam com os atuais." & vbNewLine
        Txt &= ">> O 'modo' pode ser trocado conforme escolhe-se os números."
        MsgBox(Txt, MsgBoxStyle.Information, "Ajuda do ARFpg Loterias")
    End Sub
End Class
