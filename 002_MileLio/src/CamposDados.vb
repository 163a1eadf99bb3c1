Imports System.Data.OleDb

Public Class CamposDados
    Private Operacional As Boolean = False
    Private Criptografar As Boolean = True
    Private Dados As OleDbDataReader
    Private Criptografia As MileLio.Criptografia

    ''' <summary>
    ''' Every instance decrypts through its own Criptografia object, and CriptoDados chooses whether
    ''' unmarked fields are decrypted.
    ''' </summary>
    Public Sub New(ByVal FonteDados As OleDbDataReader, Optional ByVal CriptoDados As Boolean = True)
        Dados = FonteDados
        Criptografia = New MileLio.Criptografia("C0150a6cd9Zulu123Alfa987")
        Criptografar = CriptoDados
    End Sub

    ''' <summary>
    ''' A leading "*" reads the rest of the name as a raw column. Other names are decrypted with
    ''' Xvezes passes when Criptografar is set. An empty Campo or any read error returns "".
    ''' </summary>
    Public Function LerCampo(ByVal Campo As String, Optional Xvezes As Long = 1) As Object
        Try
            Dim Filtro As String = Campo.Substring(0, 1)
            Dim R As String

            If Filtro = "*" Then
                Campo = Campo.Substring(1)
                R = Dados(Campo)
            Else
                If Criptografar Then
                    R = Criptografia.CDecriptar(Dados(Campo), Xvezes)
                Else
                    R = Dados(Campo)
                End If
            End If

            ' Turns "¨" back into a single quote when reading the value.
            R = Replace(R, "¨", "'") 'T868 comando replace nao escreve campos com aspas simples

            If R Is Nothing Then R = ""
            Return R
        Catch ex As Exception
            Return ""
        End Try

    End Function

    Public Function ExisteDados() As Boolean
        Return Dados.HasRows
    End Function

    Public Function LerDados() As Object
        Return Dados.Read
    End Function

    Public Sub Fechar()
        Dados.Close()
        If Not Dados.IsClosed Then
            Dados.Close()
        End If
    End Sub
End Class
