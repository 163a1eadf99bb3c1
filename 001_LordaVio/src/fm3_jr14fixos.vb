''' <summary>
''' Form for building a quick-game list from fixed numbers plus one extra number. Load fills a
''' checklist from the last contest's '|'-separated mirror string and sets the range control.
''' bEscolher hands parameters to a counting form through a Formulario key slot, reads back its
''' result string and lists the best numbers that are not checked. bProcessar joins the checked and
''' best numbers with each remaining number, and bSalvar writes the lines to a file and offers to
''' rename it. Any check change clears both result lists, so Escolher and Processar must run again
''' before saving; closing the form releases the slot passed to the constructor.
''' </summary>
Public Class fm3_jr14fixos
    Dim nC As Long = 0
    Public Sub New(ByVal NumeroChave As Long)

        ' Esta chamada é exigida pelo Windows Form Designer.
        InitializeComponent()

        ' Adicione qualquer inicialização depois da chamada InitializeComponent().
        nC = NumeroChave
    End Sub
    Private Sub fm3_jr14fixos_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        Call Formulario.DestruirChave(nC)
    End Sub
    Private Sub fm3_jr14fixos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim a As Integer
        Dim s As String() = Split(Loteria.EspelhosOC(Loteria.UltConc), "|")
        ' Stops one short of the last split piece, which is empty when the mirror string ends with
        ' '|'.
        For a = 0 To s.Length - 2
            LEspelho.Items.Add(s(a))
        Next
        ' Integer division, e.g. UltConc 2000 gives minimum 100, maximum 2000 and a starting value
        ' of 200.
        dUltimos.Minimum = Loteria.UltConc \ 20
        dUltimos.Maximum = Loteria.UltConc
        dUltimos.Value = dUltimos.Maximum \ 10
    End Sub
    Private Sub bAleatorio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bAleatorio.Click
        Dim n As Integer
' Draws a random index and checks it. A draw that hits an already checked item adds nothing, so
' the loop repeats until Int(Count / 2) items are checked, e.g. 12 of 25.
A:      n = Int(Rnd() * LEspelho.Items.Count)
        If Not LEspelho.GetItemChecked(n) Then LEspelho.SetItemChecked(n, True)
        If LEspelho.CheckedItems.Count < Int(LEspelho.Items.Count / 2) Then GoTo A
    End Sub
    Private Sub bEscolher_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bEscolher.Click
        LMelhores.Items.Clear()
        Lista.Items.Clear()
        ' The slot's InfC fields carry the parameters into fm2_contagem, and InfC5 is read back as
        ' the result once Show returns.
        Dim nNum As Integer = Formulario.AdquirirChave
        Formulario.Chave(nNum).Ativo = True
        Dim a, b As Integer
        Dim fm2 As Object = New fm2_contagem(nNum)
        Formulario.Chave(nNum).InfC1 = 1
        Formulario.Chave(nNum).InfC2 = 1
        Formulario.Chave(nNum).InfC3 = dUltimos.Value
        Formulario.Chave(nNum).InfC4 = "Q" & Loteria.QtdMarca

        With fm2
            .ShowInTaskbar = False
            .Text = "Buscando..."
            .WindowState = FormWindowState.Minimized
            .Show()
        End With
        Dim s As String = Formulario.Chave(nNum).InfC5
        fm2.Close()
        ' Treats '*' and '-' alike as separators and drops the final character, so "01-05*12-"
        ' splits into three items with no empty one.
        s = Replace(s, "*", "-")
        s = s.Remove(Len(s) - 1, 1)

        Dim q() As String = Split(s, "-")
        For a = 0 To q.Length - 1
            For b = 0 To LEspelho.CheckedItems.Count - 1
                ' Numbers already checked in the mirror list are not added again.
                If LEspelho.CheckedItems.Item(b) = q(a) Then GoTo pula
            Next
            LMelhores.Items.Add(q(a))
pula:
            ' Leaves one place free for the number bProcessar adds, e.g. QtdMarca 15 with 8
            ' checked stops at 6.
            If LMelhores.Items.Count = Loteria.QtdMarca - LEspelho.CheckedItems.Count - 1 Then Exit Sub
        Next
    End Sub
    Private Sub LEspelho_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles LEspelho.ItemCheck
        LMelhores.Items.Clear()
        Lista.Items.Clear()
    End Sub
    Private Sub bProcessar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bProcessar.Click
        Lista.Items.Clear()
        If LMelhores.Items.Count = 0 Then Exit Sub
        Dim s1 As String = ""
        Dim sA As String
        Dim s2() As String
        Dim a, b As Integer
        For a = 0 To LEspelho.CheckedItems.Count - 1
            s1 &= LEspelho.CheckedItems(a) & "-"
        Next
        For a = 0 To LMelhores.Items.Count - 1
            s1 &= LMelhores.Items(a) & "-"
        Next

        ' Each number from 1 to NTotal is appended as two digits, so string sorting matches
        ' numeric order. The empty piece from the trailing '-' sorts to index 0 and is never
        ' copied. A number that is already present produces a duplicate and skips that line.
        For a = 1 To Loteria.NTotal
            sA = s1 & Format(a, "00") & "-"
            s2 = Split(sA, "-")
            sA = ""
            Array.Sort(s2)
            For b = 1 To s2.Length - 1
                If s2(b) = s2(b - 1) Then GoTo proximo
                sA &= s2(b) & "-"
            Next
            ' Keeps only the first Loteria.Corte characters of the joined line.
            Lista.Items.Add(sA.Substring(0, Loteria.Corte))
proximo:
        Next
    End Sub
    Private Sub bSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bSalvar.Click
        Dim a As Integer
        Dim txtA As String
        Dim d As String
        ' With no lines, no file is written and the message shows a placeholder name.
        If Lista.Items.Count = 0 Then
            txtA = "*Sem arquivo*"
        Else
            d = NomeArquivoLivre(DirCombs, Loteria.Prefixo & "_JogoRapido_", System.IO.Directory.GetFiles(DirCombs).Length, "000")
            FileOpen(5, DirCombs & d, OpenMode.Output, OpenAccess.Write, OpenShare.LockWrite)
            ' WriteLine writes quoted fields. The file holds the line count, then each line with
            ' '|' separators and a trailing '|', then an "#INFS#" block with type, timestamp and
            ' an empty field.
            WriteLine(5, Lista.Items.Count)
            For a = 0 To Lista.Items.Count - 1
                txtA = Lista.Items.Item(a)
                txtA = Replace(txtA, "-", "|")
                txtA &= "|"
                WriteLine(5, txtA)
            Next
            WriteLine(5, "#INFS#")
            WriteLine(5, "Personalizada")
            WriteLine(5, Date.Now)
            WriteLine(5, "") '               LIVRE
            FileClose(5)

' Keeping the suggested name, or leaving the box blank, leaves the generated file as it is.
' Otherwise the prefix is added if missing and the extension is appended. A name that already
' exists, or a failed rename, asks again.
retentar:   txtA = InputBox("Qual o nome que você deseja para esta combinação?" & vbCrLf & vbCrLf & "Total de combinações: " & Lista.Items.Count, SoftTitulo, _
IO.Path.GetFileNameWithoutExtension(d))
            txtA = Trim(txtA)
            If txtA = IO.Path.GetFileNameWithoutExtension(d) Then GoTo concluido
            If Not Len(txtA) > 0 Then GoTo padrao

            If InStr(txtA, Loteria.Prefixo & "_") = 0 Then txtA = Loteria.Prefixo & "_" & txtA
            txtA &= ExtSoftware
            If IO.File.Exists(DirCombs & txtA) Then
                MsgBox("Este nome já existe, escolha outro, ou deixe o padrão.", MsgBoxStyle.Exclamation, SoftTitulo)
                GoTo retentar
            End If

            Try
                Rename(DirCombs & d, DirCombs & txtA)
            Catch ex As Exception
                MsgBox("Algo de errado aconteceu, tente novamente.", MsgBoxStyle.Exclamation, SoftTitulo)
                GoTo retentar
            End Try

            GoTo concluido
padrao:
            txtA = d
        End If
concluido:

        MsgBox("Processo concluido com sucesso." & vbCrLf & Date.Now & vbCrLf & vbCrLf & "Arquivo: " & txtA, MsgBoxStyle.Information, SoftTitulo)
    End Sub
    Private Sub btnAjuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAjuda.Click
        Dim s As String = ">> Os itens sublinhados, quando disponíveis, fornecem ajuda local." & vbCrLf & _
            ">> Este jogo rápido seleciona 14 dezenas fixas através do espelho e dos melhores números sorteados, posteriormente combina com os números restantes." & vbCrLf & _
            ">> Somente funcional na Lotofácil."
        MsgBox(s, MsgBoxStyle.Information, "Ajuda do NorlaVan Loterias")
    End Sub
End Class
