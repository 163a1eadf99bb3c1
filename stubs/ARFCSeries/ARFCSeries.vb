' Stand-in for ARFCSeries (the maker's licence-code library), which can't be had. It always refuses:
' CodigoSoftware gives a code derived from its input only (same input, same code, whatever the day);
' CodigoAtivacao gives a new random value at every call, so no stored or typed licence ever matches it.
Namespace Global.ARFCSeries
    Public Class ARFCSeries
        Public Sub New(semente As String)
        End Sub

        Public Function CodigoSoftware(parte As Integer, texto As String, codZ As Integer) As String
            Dim bytes As Byte() = Text.Encoding.UTF8.GetBytes(parte & "|" & codZ & "|" & texto)
            Dim hash As Byte() = Security.Cryptography.SHA256.Create().ComputeHash(bytes)
            Return BitConverter.ToString(hash, 0, 4).Replace("-", "")
        End Function

        Public Function CodigoAtivacao(codigoPC As String) As String
            Return Guid.NewGuid().ToString("N")
        End Function
    End Class
End Namespace
