Imports System.Windows.Forms

Public Class Formulario
    Private Operacional As Boolean = False
    ''' <summary>
    ''' Chave(5) creates indices 0 to 5, and every loop starts at 1, so slot 0 is never handed out
    ''' or counted.
    ''' </summary>
    Public Chave(5) As TChave
    Public Enum TipoOperacao
        Cadastrar = 1
        Consultar = 2
        Alterar = 3
    End Enum
    Public Structure TChave
        Dim Ativo As Boolean
        Dim Formulario As Form
        Dim Operacao As TipoOperacao
        Dim Status As Double
        Dim IDA As Double
        Dim DataIDA As Date
        Dim IDB As Double
        Dim DataIDB As Date
        Dim IDC As Double
        Dim DataIDC As Date
        Dim Objeto1 As Object
        Dim Objeto2 As Object
        Dim InfC1 As String
        Dim InfC2 As String
        Dim InfC3 As String
        Dim InfC4 As String
        Dim InfC5 As String
    End Structure

    Public Sub New(ByVal CodigoInicial As String)
        ' Funcá7„o para inicializar a classe de execucá7„o,
        ' para que possa ser utilizada
        If CodigoInicial = "C0150a6cd9Zulu123Alfa987" Then Operacional = True Else Exit Sub
    End Sub

    ''' <summary>
    ''' Returns the first inactive slot index without marking it active, so the caller must set
    ''' Ativo itself. If every slot is in use, the array grows by one; for example, a length of 6
    ''' becomes indices 0 to 6 and 6 is returned. Without Operacional it returns 0.
    ''' </summary>
    Public Function AdquirirChave() As Long
        If Not Operacional Then Exit Function
        Dim I As Long
        For I = 1 To Chave.Length - 1
            If Not Chave(I).Ativo Then
                AdquirirChave = I
                Exit Function
            End If
        Next I
        I = Chave.Length
        ReDim Preserve Chave(I)
        AdquirirChave = I
    End Function

    ''' <summary>
    ''' Marks the slot free and clears its fields. The return value is never assigned, so it is
    ''' always 0.
    ''' </summary>
    Public Function DestruirChave(ByVal nChave As Long) As Long
        If Not Operacional Then Exit Function
        Chave(nChave).Ativo = False
        Try
            Chave(nChave).Formulario = Nothing
            Chave(nChave).Operacao = Nothing
            Chave(nChave).Status = 0
            Chave(nChave).IDA = 0
            Chave(nChave).IDB = 0
            Chave(nChave).IDC = 0
            Chave(nChave).DataIDA = Nothing
            Chave(nChave).DataIDB = Nothing
            Chave(nChave).DataIDC = Nothing
            Chave(nChave).Objeto1 = Nothing
            Chave(nChave).Objeto2 = Nothing
            Chave(nChave).InfC1 = Nothing
            Chave(nChave).InfC2 = Nothing
            Chave(nChave).InfC3 = Nothing
            Chave(nChave).InfC4 = Nothing
            Chave(nChave).InfC5 = Nothing
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Counts slots 1 to the end; for example, two active slots out of five give "[2a..3i]-(5
    ''' chaves)".
    ''' </summary>
    Public Function StatusChaves() As String
        Dim Livres As Long
        Dim Usados As Long
        Dim I As Long

        For I = 1 To Chave.Length - 1
            If Chave(I).Ativo Then
                Usados = Usados + 1
            Else
                Livres = Livres + 1
            End If
        Next
        Return ("[" & Usados & "a.." & Livres & "i]-(" & (Chave.Length - 1) & " chaves)")
    End Function

End Class
