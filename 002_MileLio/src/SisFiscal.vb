''' <summary>
''' Holds fiscal note data as plain structures, with no methods. NF groups record arrays by type,
''' each array paired with its own quantity field, and only sTipo1 has real fields: header values,
''' per-item arrays and totals, all stored as strings. The Qtd fields and the array lengths are
''' separate, so code that fills NF must keep them matched.
''' </summary>
Public Class SisFiscal
    Public NF As sNotaFiscal
    Public Structure sNotaFiscal
        Dim QtdTipo1 As Long
        Dim QtdTipo6 As Long
        Dim QtdTipo21 As Long
        Dim QtdTipo22 As Long
        Dim Tipo1() As sTipo1
        Dim Tipo6() As sTipo6
        Dim Tipo21() As sTipo21
        Dim Tipo22() As sTipo22
    End Structure
    Public Structure sTipo1
        Dim IE As String ' Inscricao Estadual
        Dim CNPJ As String 'CPF ou CNPJ
        Dim NaturezaOperacao As String
        Dim CFOP As String
        Dim DataEmissao As String
        ''' <summary>
        ''' The item fields are separate arrays, so the values for one item must sit at the same
        ''' index in each of them.
        ''' </summary>
        Dim ItemCodigo() As String
        Dim ItemDescricao() As String
        Dim ItemSitTrib() As String
        Dim ItemUnidade() As String
        Dim ItemQtd() As String
        Dim ItemPrecoUnitario() As String
        Dim ItemPrecoTotal() As String
        Dim ItemICMS() As String
        Dim ValorTotal As String
        Dim BaseICMS As String
        Dim ValorICMS As String
        Dim NaoTributada As String
        Dim Outras As String
        Dim ICMS As String
    End Structure
    Public Structure sTipo21
        Dim NaoConcluido As String
    End Structure
    Public Structure sTipo22
        Dim NaoConcluido As String
    End Structure
    Public Structure sTipo6
        Dim NaoConcluido As String
    End Structure
End Class
