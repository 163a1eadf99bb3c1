''' <summary>
''' Tallies, for each position in every draw record of `Loteria`, how often each value appears there
''' and in which draw it last did, and lists those tallies. Load sets the two selectors' maxima from
''' `Loteria`, then runs the refresh that fills `ListaA` with the draws and `ListaB` with the
''' nonzero tallies. Picking a `ListaB` row loads its position and value into the selectors, whose
''' change handler shows the `DcvBinario` text. Printing hands `ListaA`'s rows to a new form through
''' a key from `Formulario`, and closing releases this form's own key.
''' </summary>
Public Class fm2_binario
    Private nC As Long = 0
    Public Sub New(ByVal NumeroChave As Long)
        InitializeComponent()
        nC = NumeroChave
    End Sub

    Private Sub fm2_binario_Closed(sender As Object, e As System.EventArgs) Handles Me.Closed
        ' Frees the key received in the constructor.
        Formulario.DestruirChave(nC)
    End Sub

    Private Sub bAtualizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bAtualizar.Click
        ' Any failure jumps to the empty label at the end, keeping whatever rows were already
        ' added.
        On Error GoTo Erro_Renamed

        Dim i1, j1 As Integer
        ' Both arrays are indexed by (position, value) and sized by the selector maxima, so Load
        ' must set those first; `BinarioPri` ends with the highest draw for each cell because
        ' draws are scanned in ascending order.
        Dim BinarioAux(dLinha.Maximum, dBinario.Maximum) As Integer
        Dim BinarioPri(dLinha.Maximum, dBinario.Maximum) As Integer
        Dim Linha As String
        Dim Vetor() As String
        Dim iL As ListViewItem

        ListaA.Items.Clear()
        ListaB.Items.Clear()

        With Loteria
            For i1 = 1 To .UltConc
                Linha = Replace(.CONCURSOSBH(i1), "|", "-")
                iL = New ListViewItem(i1)
                ' Example: record "3|5|" becomes "3-5-" and loses its final character, showing
                ' "3-5".
                iL.SubItems.Add(Linha.Substring(0, Len(Linha) - 1))
                ' Inserting at index 0 puts the newest draw at the top.
                ListaA.Items.Insert(0, iL)

                Vetor = Split(.CONCURSOSBH(i1), "|")
                For j1 = 0 To Vetor.Length - 2
                    ' The loop stops at Length-2, skipping the empty field after the final
                    ' separator; for draw 7 "3|5|" it increments cells (1,3) and (2,5) and records
                    ' 7 in both.
                    BinarioAux(j1 + 1, Vetor(j1)) += 1
                    BinarioPri(j1 + 1, Vetor(j1)) = i1
                Next j1
            Next i1
        End With

        For i1 = 1 To dLinha.Maximum
            For j1 = 0 To dBinario.Maximum
                If BinarioAux(i1, j1) > 0 Then
                    iL = New ListViewItem(Format(i1, "00"))
                    iL.SubItems.Add(j1)
                    iL.SubItems.Add(BinarioAux(i1, j1))
                    ' Example: last seen in draw 17 with `UltConc` 20 gives "17 (3)".
                    iL.SubItems.Add(BinarioPri(i1, j1) & " (" & Loteria.UltConc - BinarioPri(i1, j1) & ")")
                    ListaB.Items.AddRange(New ListViewItem() {iL})
                End If
            Next
        Next i1

        ' Each call flips the sort direction, so each pair leaves the direction as it was; the
        ' last pair makes column 0 the sort key.
        ListaB_ColumnClick("2", Nothing)
        ListaB_ColumnClick("2", Nothing)
        ListaB_ColumnClick("0", Nothing)
        ListaB_ColumnClick("0", Nothing)

Erro_Renamed:

    End Sub

    Private Sub fm2_binario_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        dLinha.Maximum = Loteria.QuadQTDh
        dBinario.Maximum = Loteria.BinMax
        bAtualizar_Click(sender, e)
    End Sub

    Private Sub ListaB_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListaB.ColumnClick
        Dim i1 As Integer

        If e Is Nothing Then
            i1 = 2
        Else
            i1 = e.Column
        End If

        ' A numeric sender, such as the "2" passed from the refresh, overrides the clicked column.
        If IsNumeric(sender) Then i1 = sender
        If ListaB.Sorting = SortOrder.Descending Then
            ListaB.Sorting = SortOrder.Ascending
        Else
            ListaB.Sorting = SortOrder.Descending
        End If
        ' Column 3 holds text like "17 (3)", so it is compared as a string; the others are
        ' compared as integers.
        If i1 = 3 Then
            ListaB.ListViewItemSorter = New OrgColuna_String(i1)
        Else
            ListaB.ListViewItemSorter = New OrgColuna_Integer(i1)
        End If
    End Sub

    Private Sub dLinha_dBinario_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dBinario.ValueChanged, dLinha.ValueChanged
        Try
            dBinTexto.Text = DcvBinario(dLinha.Value, dBinario.Value)
            ' Separators become dashes and the last character is removed; any failure leaves the
            ' box empty.
            dBinTexto.Text = Replace(dBinTexto.Text, "|", "-").Remove(Len(dBinTexto.Text) - 1, 1)
        Catch
            dBinTexto.Text = ""
        End Try
    End Sub

    Private Sub ListaB_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListaB.SelectedIndexChanged
        Try
            ' The row's position and value go into the selectors; if there is no focused item or a
            ' value is out of range, both reset to 1.
            dLinha.Value = ListaB.FocusedItem.Text
            dBinario.Value = ListaB.FocusedItem.SubItems.Item(1).Text
        Catch ex As Exception
            dLinha.Value = 1
            dBinario.Value = 1
        End Try
    End Sub

    Private Sub btnAjuda_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAjuda.Click
        Dim Vx As String

        Vx = ">> Os itens sublinhados, quando disponíveis, fornecem ajuda local." & vbNewLine _
        & ">> O objetivo desta análise é passar os números para base binária. Uma maneira diferenciada de escolher os números e agrupamentos." & vbNewLine _
        & ">> Esta análise converte os números dos concursos para o sistema binário e analisa o conjunto destes por linhas horizontais. Após isto, calcula quais binários por linha tem maior saída."
        MsgBox(Vx, MsgBoxStyle.Information, "Ajuda do ARFpg Loterias")
    End Sub

    Private Sub bImprimir_Click(sender As Object, e As EventArgs) Handles bImprimir.Click
        Dim LCb As New mdVariaveis.strImpInformacoes
        Dim i1 As Integer
        Dim i2 As Integer
        Dim Chave As Long

        LCb.Relatorio = lTitulo.Text
        With LCb.Retrato
            .Colunas = 4
            ' Only columns 1 and 4 are filled; index 0 stays unused.
            ReDim .TitulosDsc(0 To .Colunas)
            ReDim .TitulosTam(0 To .Colunas)

            .TitulosTam(1) = 10
            .TitulosDsc(1) = "Conc."

            .TitulosTam(4) = 155
            .TitulosDsc(4) = "Números do concurso"

            .Linhas = ListaA.Items.Count
            ' Rows start at 1 because `i2` is incremented before each write.
            ReDim .Itens(.Linhas, .Colunas)
            i2 = 0
            For i1 = 0 To ListaA.Items.Count - 1
                i2 += 1
                .Itens(i2, 1) = ListaA.Items.Item(i1).Text
                .Itens(i2, 4) = ListaA.Items.Item(i1).SubItems.Item(1).Text
            Next i1
        End With

        ' The report travels to the print form through the acquired key's slot, and that key is
        ' also passed to the form's constructor.
        Chave = Formulario.AdquirirChave
        Formulario.Chave(Chave).Ativo = True
        Formulario.Chave(Chave).Objeto1 = LCb
        Formulario.Chave(Chave).Formulario = New fmImpInformacoes(Chave)
        AtivarFormulario(Chave)
    End Sub


End Class
