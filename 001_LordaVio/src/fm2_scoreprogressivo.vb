''' <summary>
''' Starts from a random bet of dQMConf distinct zero-padded numbers, then for each contest from
''' dInicioC to dFinalC tries swapping single numbers to raise the hit count against that contest
''' and the dAdaptar contests before it. The best bet found for one contest becomes the starting bet
''' for the next. Ordenar keeps bets sorted and TestarScore counts hits. The button toggles a run
''' and a stop through Parar, which is checked once per contest. Closing the form hands the key nC
''' back to Formulario.DestruirChave.
''' </summary>
Public Class fm2_scoreprogressivo

    Dim nC As Long = 0

    Public Sub New(ByVal NumeroChave As Long)
        InitializeComponent()
        nC = NumeroChave
    End Sub

    Private Sub fm2_scoreprogressivo_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        Formulario.DestruirChave(nC)
    End Sub

    Private Sub fm2_ciclos_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Offers windows that double from 5 up to UltConc; for example, UltConc 30 gives 5, 10 and
        ' 20.
        Dim a As Integer = 5
        Do While a <= Loteria.UltConc
            Me.cConcursos.Items.Add(a & " últimos")
            a = a * 2
        Loop
        Me.dQMConf.Value = Loteria.QtdMarca
        Me.dQMConf.Minimum = Loteria.QtdMarca
        Me.dQMConf.Maximum = Loteria.QtdMarcaMax
        If Me.dQMConf.Minimum = Me.dQMConf.Maximum Then Me.dQMConf.Enabled = False
        Me.dAdaptar.Maximum = Loteria.QtdMarcaMax
        If Me.dAdaptar.Maximum > Loteria.UltConc Then Me.dAdaptar.Maximum = 1
        Me.dInicioC.Maximum = Loteria.UltConc
        ' Keeping the start above the largest adapt value means the oldest contest read, npf minus
        ' dAdaptar, is never below 1.
        Me.dInicioC.Minimum = Me.dAdaptar.Maximum + 1
        Me.dFinalC.Minimum = Me.dInicioC.Minimum
        Me.dFinalC.Maximum = Loteria.UltConc
        Me.dFinalC.Value = Me.dFinalC.Maximum
    End Sub

    Private Parar As Boolean = False
    Private Sub bAtualizar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bAtualizar.Click
        ' The button caption doubles as the run state, so a click during a run only sets Parar,
        ' which the loop sees after DoEvents.
        If bAtualizar.Text = "Parar" Then
            bAtualizar.Text = "Analisar"
            Me.Parar = True
            Exit Sub
        Else
            Me.Parar = False
        End If
        bAtualizar.Text = "Parar"
        Dim npf As Integer, A As String = "", l As ListViewItem, z As String, x As String = "", r As Integer, t As String = "", p As Integer, c As Integer, s As String = "", v As String, m As Integer, d As Integer
        PB.Value = 0 : Me.Lista.Items.Clear()
        If Me.dInicioC.Value > Me.dFinalC.Value Then Me.dInicioC.Value = Me.dInicioC.Minimum
        Dim Q_ As Integer = CInt(Me.dQMConf.Value)

        ' Builds A as "NN-NN-...-", redrawing any number whose "NN-" form is already present, so
        ' all Q_ numbers are distinct.
        For i As Integer = 1 To Q_
            Do
                v = Format(Int(Rnd() * Loteria.NTotal) + 1, "00") & "-"
            Loop While InStr(A, v) > 0
            A = A & v
        Next
        A = Me.Ordenar(A)
        l = New ListViewItem("@") : l.SubItems.Add(A.Substring(0, Len(A) - 1)) : l.SubItems.Add("") : l.SubItems.Add("") : Me.Lista.Items.Insert(0, l)

        PB.Maximum = CInt(Me.dFinalC.Value - Me.dInicioC.Value + 1)

        For npf = CInt(Me.dInicioC.Value) To CInt(Me.dFinalC.Value)
            d = 0
            ' d is the unmodified bet's total over contest npf and its dAdaptar predecessors,
            ' shown only as the baseline.
            For p = 0 To CInt(Me.dAdaptar.Value)
                d = d + TestarScore(A, Loteria.ConcursosOC(npf - p))
            Next
            ' For each bet number z, unused numbers c are tried in its place, and the first swap
            ' whose total beats r ends the search for that z. Because r restarts at 0 for every
            ' contest, the comparison is not against d.
            For Each z In Split(A, "-")
                ' The trailing "-" leaves an empty last piece, which ends the loop.
                If z = "" Then Exit For
                For c = 1 To Loteria.NTotal
                    If c <> CDbl(z) And InStr(A, Format(c, "00") & "-") = 0 Then
                        x = Replace(A, z & "-", Format(c, "00") & "-")
                        m = 0
                        For p = 0 To CInt(Me.dAdaptar.Value)
                            m = m + TestarScore(x, Loteria.ConcursosOC(npf - p))
                        Next
                        If m > r Then
                            r = m : s = x : t = z & "->" & Format(c, "00")
                            ' With ckTotal checked, later swaps build on this one; otherwise each
                            ' swap replaces one number in the unchanged A, and only the last
                            ' improvement remains in s and t.
                            If Me.ckTotal.Checked Then A = x
                            ' Reaching Loteria.Sto ends the search for this contest early.
                            If r = Loteria.Sto Then GoTo 251
                            Exit For
                        End If
                    End If
                Next
            Next
251:
            s = Me.Ordenar(s)
            l = New ListViewItem(Format(npf, "0000")) : l.SubItems.Add(s.Substring(0, Len(s) - 1))
            If Me.ckTotal.Checked Then l.SubItems.Add("Total") Else l.SubItems.Add(t)
            ' Example: with r 22 and dAdaptar 1, the average shown is 22/2 = 11.0.
            l.SubItems.Add(d & " -> " & r & " (" & Format(r / (Me.dAdaptar.Value + 1), "0.0") & ")") : Me.Lista.Items.Insert(0, l)
            A = s : r = 0 : s = "" : t = ""
            ' DoEvents lets a Stop click run while this loop is active.
            Me.PB.Value += 1 : Threading.Thread.Sleep(1) : Application.DoEvents()
            If Me.Parar Then Exit For
        Next
        Me.PB.Value = Me.PB.Maximum : bAtualizar.Text = "Analisar"
    End Sub

    ''' <summary>
    ''' String sort works because the numbers are zero-padded; the empty piece from the trailing "-"
    ''' sorts first and is skipped. For example, "12-03-" becomes "03-12-".
    ''' </summary>
    Public Function Ordenar(ByVal A As String) As String
        Dim dA() As String = Split(A, "-")
        Array.Sort(dA)
        A = ""
        For i As Integer = 1 To dA.Length - 1
            A = A & dA(i) & "-"
        Next
        Return A
    End Function

    ''' <summary>
    ''' Counts the "|"-separated entries of C, up to the first empty one, that match a number in A;
    ''' for example, "03|07|" against "03-09-" gives 1.
    ''' </summary>
    Public Function TestarScore(ByVal A As String, ByVal C As String) As Integer
        Dim D As Integer
        For Each LCo As String In Split(C, "|")
            If LCo = "" Then Exit For
            For Each LN As String In Split(A, "-")
                If LCo = LN Then D = D + 1 : Exit For
            Next
        Next
        TestarScore = D
    End Function

    Private Sub cConcursos_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cConcursos.SelectedIndexChanged
        If Me.cConcursos.SelectedIndex > 0 Then
            ' Keeps the text through the first space, such as "20 " from "20 últimos".
            Dim sLC As String = Me.cConcursos.SelectedItem.ToString.Substring(0, InStr(Me.cConcursos.SelectedItem.ToString, " "))
            If Not IsNumeric(sLC) Then sLC = 1
            Me.cConcursos.Tag = "@"
            Me.dFinalC.Value = Me.dFinalC.Maximum
            ' Example: with a maximum of 500 and a window of 20, the start becomes 481, raised to
            ' the minimum if needed.
            Me.dInicioC.Value = Math.Max(Me.dInicioC.Minimum, Me.dFinalC.Maximum - sLC + 1)
            Me.cConcursos.Tag = ""
        End If
    End Sub

    Private Sub btnAjuda_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAjuda.Click
        Dim Texto As String = ">> Os itens sublinhados, quando disponíveis, fornecem ajuda local." & vbNewLine & _
        ">> O objetivo desta análise é buscar uma combinação futura que seja viável por meio da seleção de adaptações." & vbNewLine & _
        ">> Gera uma aposta aleatória e a partir desta testa o score para encontrar a melhor aposta para o concurso atual e anteriores (limitado ao valor Adaptar), baseando-se nos concursos anteriores (troca vários números). Em seguida, utiliza esta aposta atualizada para o próximo concurso e repete a operação."
        MsgBox(Texto, MsgBoxStyle.Information, "Ajuda do NorlaVan Loterias")
    End Sub
End Class
