''' <summary>
''' Lets the user enter one lottery draw by hand and appends it to the lottery's data file. Load
''' sizes the Numeros flag array to Loteria.NTotal and pre-fills the next draw number and the
''' earliest allowed date. The add and remove buttons each flip one flag, then rebuild the displayed
''' list and the Sel count. bAdicionar writes the draw only when Sel equals Loteria.Sto, then calls
''' AtivarLoteria and closes. nC comes from the constructor and is passed to
''' Formulario.DestruirChave when the form closes.
''' </summary>
Public Class fm1_manual
    '############ OBRIGATÓRIO
    Dim nC As Long = 0
    Private Sub fm1_manual_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        Formulario.DestruirChave(nC)
    End Sub
    '############

    Public Sub New(ByVal NumeroChave As Long)
        InitializeComponent()

        '############ OBRIGATÓRIO
        nC = NumeroChave
        '############
    End Sub

    Private Sub fm1_manual_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Loteria.UltConc <> Loteria.UltConcN Then AtivarLoteria(0, Nothing)
        dData.MinDate = CDate(Loteria.DataCnc(Loteria.UltConc)).AddDays(1)
        lLoteria.Text = Loteria.Nome
        dConcurso.Text = Loteria.UltConc + 1
        dNumero.Maximum = Loteria.NTotal

        ' Indexes 1 to NTotal hold the picks and slot 0 stays unused; dNumero.Maximum keeps the
        ' chosen index within range.
        ReDim Numeros(Loteria.NTotal)

    End Sub

    Dim Numeros(0) As Boolean

    Private Sub dNumero_KeyDown(sender As Object, e As KeyEventArgs) Handles dNumero.KeyDown
        On Error Resume Next
        ' The sender here is dNumero, not bRdd, so pressing Enter always marks the number rather
        ' than clearing it.
        If e.KeyCode = Keys.Enter Then bAdd_Click(sender, e)
    End Sub

    Dim Sel As Integer

    Private Sub bAdd_Click(sender As Object, e As EventArgs) Handles bAdd.Click, bRdd.Click
        If sender.Name = "bRdd" Then
            Numeros(dNumero.Value) = False
        Else
            Numeros(dNumero.Value) = True
        End If

        dRes.Text = ""
        Sel = 0
        For i As Integer = 1 To Loteria.NTotal
            If Numeros(i) Then
                dRes.Text += Format(i, "00") + "-"
                Sel += 1
            End If
        Next
        ' Format gives "100" for the number 100, and this shortens it to "00", so "99-100-"
        ' becomes "99-00-".
        dRes.Text = Replace(dRes.Text, "100", "00")
        ' Drops the trailing "-" left by the loop.
        If Len(dRes.Text) > 0 Then dRes.Text = dRes.Text.Substring(0, Len(dRes.Text) - 1)
        dNumero.Focus()
    End Sub

    Private Sub bAdicionar_Click(sender As Object, e As EventArgs) Handles bAdicionar.Click
        Dim sN As String = ""
        For i As Integer = 1 To Numeros.Length - 1
            If Numeros(i) Then sN += Format(i, "00") + "|"
        Next
        sN = Replace(sN, "100", "00")
        ' Sel is refreshed only in bAdd_Click, where it counts the flags that are set.
        If Sel = Loteria.Sto Then
            If MsgBox("Deseja realmente adicionar o concurso " + dConcurso.Text + " no sistema?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, SoftTitulo) = MsgBoxResult.Yes Then
                FileOpen(12, Loteria.ArquivoLoteria, OpenMode.Append)
                Write(12, dConcurso.Text)
                Write(12, Format(dData.Value, "dd/MM/yyyy"))
                Write(12, sN)
                Write(12, sN)
                ' The prize-split value is copied from the last stored draw.
                WriteLine(12, Loteria.Rateio(Loteria.UltConc))
                FileClose(12)
                If IO.File.Exists(Loteria.ArquivoLoteria2) Then FileOpen(12, Loteria.ArquivoLoteria2, OpenMode.Append) : WriteLine(12, dConcurso.Text, Format(dData.Value, "dd/MM/yyyy"), "") : FileClose(12)

                ' Reloads the lottery so later reads see the appended draw.
                AtivarLoteria(0, Nothing)
                MsgBox("Concurso adicionado", MsgBoxStyle.Information, SoftTitulo)
                Me.Close()
            End If
        Else
            MsgBox("Você deve selecionar os " & Loteria.Sto & " números (e apenas isto) para poder cadastrar o concurso.", MsgBoxStyle.Information, SoftTitulo)
        End If
    End Sub
End Class
