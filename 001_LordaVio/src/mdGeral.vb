Imports System.IO
Imports System.Text

''' <summary>
''' Shared helpers for a Windows Forms program: text and encoding conversion, web download with a
''' fallback client, error message boxes, byte-by-byte file encryption through temporary files in
''' DirLogs, MDI form activation, status code mapping, fixed-width text layout and ListView column
''' sorting. Several routines share module-level values: SoftTitulo as the caption for every message
''' box, ObjPA as the MDI host panel, DirLogs and ExtSoftware for temporary and saved file names.
''' EncriptarArquivo and DecriptarArquivo are inverse passes of each other, so a file must be
''' decrypted with the same Imagem flag it was encrypted with.
''' </summary>
Module mdGeral

    ''' <summary>
    ''' Converts the string to UTF-16 bytes, then re-encodes them as ISO-8859-1. With the default
    ''' replacement fallback, characters outside Latin-1 come back as "?".
    ''' </summary>
    Public Function UTF8_decode(ByVal unicodeString As String) As String
        Dim iso As Encoding = Encoding.GetEncoding("ISO-8859-1")
        Dim unicode As Encoding = Encoding.Unicode

        Dim unicodeBytes As Byte() = unicode.GetBytes(unicodeString)
        Dim isoBytes As Byte() = Encoding.Convert(unicode, iso, unicodeBytes)

        Dim isoChars(iso.GetCharCount(isoBytes, 0, isoBytes.Length) - 1) As Char
        iso.GetChars(isoBytes, 0, isoBytes.Length, isoChars, 0)
        Dim isoString As String = New String(isoChars)

        Return isoString
    End Function

    Public Function WCDownInfo(ByVal LinkSite As String) As String
        Dim rs As String = ""
Nivel1:
        ' Forces TLS 1.2 process-wide before either request, so both the WebClient and the
        ' HttpWebRequest path negotiate it.
        System.Net.ServicePointManager.SecurityProtocol = System.Net.SecurityProtocolType.Tls12

        Try
            Dim cliente As New System.Net.WebClient

            rs = cliente.DownloadString(LinkSite)

            ' A non-empty body skips the second attempt. An empty body or any exception falls
            ' through to the HttpWebRequest path, and if that also fails the result stays "".
            If rs <> "" Then GoTo Nivel5
        Catch ex As Exception

        End Try

Nivel2:
        Try
            Dim req As Net.HttpWebRequest = DirectCast(Net.WebRequest.Create(LinkSite), Net.HttpWebRequest)

            ' The second attempt sends a browser user agent and a fresh cookie container. It asks
            ' for gzip or deflate and lets the request decompress the body automatically.
            req.UserAgent = "Mozilla/4.0 (compatible; MSIE 6.0; Windows NT 5.1; .NET CLR 1.0.3705;)"
            req.Headers.Add(Net.HttpRequestHeader.AcceptEncoding, "gzip,deflate")

            req.CookieContainer = New Net.CookieContainer()

            req.AutomaticDecompression = Net.DecompressionMethods.GZip Or Net.DecompressionMethods.Deflate

            Using response As Net.WebResponse = req.GetResponse()
                Using st As IO.Stream = response.GetResponseStream
                    Using sr As New IO.StreamReader(st)
                        rs = sr.ReadToEnd()
                    End Using
                End Using
            End Using

        Catch ex As Exception

        End Try

Nivel5:

        Return rs
    End Function

    Public Sub TratarErro(ByVal Adendo As String, ByVal ex As Exception)
        ' The message has a timestamp, the Adendo text under "[Assunto]" and, only when ex is not
        ' Nothing, its Message under "[Informação]".
        Dim ErroLog As String = "-- O sistema gerou uma excessão tratada parcialmente --" + vbNewLine
        ErroLog += "-- " & DateTime.Now & " --" & vbNewLine
        ErroLog += " " & vbNewLine

        ErroLog += "[Assunto]" & vbNewLine & Adendo & vbNewLine & vbNewLine

        If Not ex Is Nothing Then ErroLog += "[Informação]" & vbNewLine & ex.Message & vbNewLine

        MsgBox(ErroLog, MsgBoxStyle.Exclamation, SoftTitulo)
    End Sub

    Public Sub fObjPA(ByVal VI As Boolean)
On Error Resume Next
        ' Only acts when the visibility actually changes. DoEvents lets the panel repaint before
        ' the caller continues with long work. On Error Resume Next swallows any failure if ObjPA
        ' is not available.
        If ObjPA.Visible <> VI Then
            ObjPA.Visible = VI
            ObjPA.BringToFront()
            Application.DoEvents()
        End If

    End Sub

    ''' <summary>
    ''' Splits on "|" into a 1-based array whose element 0 stays unset. Tracing "a|b|c" gives
    ''' VA1(1)="a", VA1(2)="b", VA1(3)="c". "a||b" keeps an empty middle field, while a trailing "|"
    ''' adds no empty last field.
    ''' </summary>
    Public Function SepararMarcas(ByVal Texto As String, ByVal Tipo As VariantType)
        Dim Contador As Integer
        Dim Str As String
        Dim STemp As String
        Dim VA1(0) As String
        Dim VA2(0) As Long

        Str = Texto
        STemp = ""

        Do While Len(Str) > 0
            If Str.Substring(0, 1) = "|" Then
                Contador += 1

                ReDim Preserve VA1(Contador)
                VA1(Contador) = STemp
                STemp = ""

            Else
                STemp += Str.Substring(0, 1)
            End If
            If Str = "" Then Exit Do
            Str = Str.Substring(1)
        Loop

        If STemp <> "" Then
            Contador += 1

            ReDim Preserve VA1(Contador)
            VA1(Contador) = STemp
            STemp = ""
        End If

        ' For numeric Tipo values, each field is converted to Long in the same positions, so every
        ' field must be convertible. VA2(0) is 0.
        Select Case Tipo
            Case VariantType.Integer, VariantType.Double, VariantType.Long, VariantType.Single
                ReDim VA2(UBound(VA1))
                For Contador = 1 To UBound(VA1)
                    VA2(Contador) = VA1(Contador)
                Next
                Return VA2
            Case Else
                Return VA1
        End Select

    End Function

    Public Function SoftwareExecucao() As Boolean
        Dim lnghwnd As Integer
        Dim Risco As String

        Risco = vbNullString

        ' Finds any top-level window whose caption equals SoftTitulo, with no class filter. It
        ' must run before this process shows a window with that caption, or it would find its own
        ' window.
        lnghwnd = FindWindow(Risco, SoftTitulo)

        If lnghwnd <> 0 Then
            MsgBox("O software " & SoftTitulo & " já está em execução, verifique na sua barra de status.", MsgBoxStyle.Information, SoftTitulo)
            Application.Exit()
            Return True
        Else
            Return False
        End If

    End Function

    Public Sub EncriptarArquivo(ByVal Arquivo As String, Optional ByVal Imagem As Boolean = False)
        Dim stdsb As FileStream = Nothing
        Dim stsrc As FileStream = Nothing
        Dim stdsbName As String = ""

        Try
            stsrc = New FileStream(Arquivo, FileMode.Open)
            ' The output goes to a uniquely named temporary file built from the current tick
            ' count. The source file is replaced only after the whole pass has succeeded.
            stdsbName = DirLogs & "temp" & DateTime.Now.Ticks & ExtSoftware

            stdsb = New FileStream(stdsbName, FileMode.Create)

            If Imagem Then
                ' In image mode, 150 filler bytes are prepended and the content is copied
                ' unchanged. DecriptarArquivo skips exactly these 150 bytes.
                For A As Integer = 1 To 150
                    stdsb.WriteByte(Asc(Int(Rnd() * 200) + 5))
                Next
            End If

            Dim strSRC As String
            Dim strDSB As String

            Do Until stsrc.Position = stsrc.Length
                If Imagem Then
                    stdsb.WriteByte(stsrc.ReadByte)
                Else
                    ' Each byte is passed as a one-character string through
                    ' Criptografia.CEncriptar and written back as one byte. The output length
                    ' therefore equals the input length.
                    strSRC = Chr(stsrc.ReadByte)
                    strDSB = Criptografia.CEncriptar(strSRC, 1, False)
                    stdsb.WriteByte(Asc(strDSB))
                End If
            Loop

            stsrc.Close()
            stdsb.Close()

            ' The original is deleted before the temporary file takes its name. Between these two
            ' calls, the temporary file is the only copy.
            Kill(Arquivo)
            Rename(stdsbName, Arquivo)
        Catch ex As Exception
            If stsrc IsNot Nothing Then stsrc.Close()
            If stdsb IsNot Nothing Then stdsb.Close()
            ' The temporary file is removed only while the original still exists. If Kill
            ' succeeded but Rename failed, the temporary file is kept because it then holds the
            ' only copy of the data.
            If stdsbName <> "" AndAlso File.Exists(stdsbName) AndAlso File.Exists(Arquivo) Then File.Delete(stdsbName)
            TratarErro("Encriptar arquivo: Nao foi possivel concluir as operacoes", ex)
        End Try
    End Sub

    ''' <summary>
    ''' The source file is left untouched. The decrypted content goes to a new temporary file in
    ''' DirLogs, whose path is returned and which the caller must use and remove. On error, "-1" is
    ''' returned.
    ''' </summary>
    Public Function DecriptarArquivo(ByVal Arquivo As String, Optional ByVal Imagem As Boolean = False) As String
        Dim stdsb As FileStream = Nothing
        Dim stsrc As FileStream = Nothing

        Try
            stsrc = New FileStream(Arquivo, FileMode.Open)
            Dim stdsbName As String = DirLogs & "temp" & DateTime.Now.Ticks & ExtSoftware

            stdsb = New FileStream(stdsbName, FileMode.Create)

            ' Skips the 150 filler bytes that EncriptarArquivo writes in image mode.
            If Imagem Then stsrc.Position = 150

            Dim strSRC As String
            Dim strDSB As String

            Do Until stsrc.Position = stsrc.Length
                If Imagem Then
                    stdsb.WriteByte(stsrc.ReadByte)
                Else
                    strSRC = Chr(stsrc.ReadByte)
                    strDSB = Criptografia.CDecriptar(strSRC, 1, False)
                    stdsb.WriteByte(Asc(strDSB))
                End If
            Loop

            stsrc.Close()
            stdsb.Close()

            Return stdsbName
        Catch ex As Exception
            If stsrc IsNot Nothing Then stsrc.Close()
            If stdsb IsNot Nothing Then stdsb.Close()
            TratarErro("Decriptar arquivo: Nao foi possivel concluir as operacoes", ex)
            Return "-1"
        End Try

    End Function

    ''' <summary>
    ''' Name for a new file in Pasta: Nome, then N formatted with Formato, then ExtSoftware. N is
    ''' raised past the names already in use, so a saved file is never written over.
    ''' </summary>
    Public Function NomeArquivoLivre(ByVal Pasta As String, ByVal Nome As String, ByVal N As Integer, ByVal Formato As String) As String
        ' The returned name excludes Pasta. For example, with Nome "log", N 1 and Formato "000",
        ' it returns "log002" plus ExtSoftware when log001 already exists in Pasta.
        Do While File.Exists(Pasta & Nome & Format(N, Formato) & ExtSoftware)
            N += 1
        Loop
        Return Nome & Format(N, Formato) & ExtSoftware
    End Function

    Public Sub AtivarFormulario(ByVal IDchave As Long)
        ' The form is looked up by IDchave before the Try block, so a failed lookup is not caught
        ' here.
        Dim Formu As Form = Formulario.Chave(IDchave).Formulario

        ' The host panel is shown while the form is set up and hidden again afterwards. This also
        ' happens when the setup fails, because the Try catches the error.
        fObjPA(True)

        Try
            ' Substitutes the program title for the "%titulo%" placeholder in the form caption.
            Formu.Text = Replace(Formu.Text, "%titulo%", SoftTitulo)

            Formu.StartPosition = FormStartPosition.Manual
            Formu.MdiParent = ObjPA.FindForm()
            Formu.Top = 0
            ' The key value is used as the horizontal offset, so forms opened with different keys
            ' do not stack exactly on top of each other.
            Formu.Left = IDchave

            Formu.Icon = SoftIcone
            Formu.Show()
        Catch ex As Exception
            TratarErro("Ativar formulario: Erro na criação do formulário " & Formu.Name, ex)
        End Try

        fObjPA(False)
    End Sub

    ''' <summary>
    ''' Replaces ChrP with ChrT in the Text of the form's controls down to five levels of nesting.
    ''' Controls nested deeper are not reached. On Error Resume Next skips controls whose Text
    ''' cannot be set.
    ''' </summary>
    Public Sub TrocaMassivaChr(ByVal Formulario As Form,
                                Optional ByVal ChrP As String = "'",
                                Optional ByVal ChrT As String = "¨")
On Error Resume Next
        Dim C0, C1, C2, C3, C4 As Integer

        With Formulario.Controls
            For C0 = 0 To .Count - 1
                .Item(C0).Text = Replace(.Item(C0).Text, ChrP, ChrT)

                With .Item(C0).Controls
                    For C1 = 0 To .Count - 1
                        .Item(C1).Text = Replace(.Item(C1).Text, ChrP, ChrT)

                        With .Item(C1).Controls
                            For C2 = 0 To .Count - 1
                                .Item(C2).Text = Replace(.Item(C2).Text, ChrP, ChrT)

                                With .Item(C2).Controls
                                    For C3 = 0 To .Count - 1
                                        .Item(C3).Text = Replace(.Item(C3).Text, ChrP, ChrT)

                                        With .Item(C3).Controls
                                            For C4 = 0 To .Count - 1
                                                .Item(C4).Text = Replace(.Item(C4).Text, ChrP, ChrT)
                                            Next
                                        End With
                                    Next
                                End With
                            Next
                        End With
                    Next
                End With
            Next
        End With
    End Sub

    ''' <summary>
    ''' Maps status numbers 0 to 3 to the codes "-E-", "---", "-B-" and "-F-". With Destransformar,
    ''' it maps them back, and the digit is returned as a String. Unknown input gives "-X-" forward
    ''' and "-1" backward.
    ''' </summary>
    Public Function TratarStatus(ByVal Status As String, Optional ByVal Destransformar As Boolean = False) As String
        If Destransformar Then
            Select Case Status
                Case "-E-"
                    TratarStatus = 0
                Case "---"
                    TratarStatus = 1
                Case "-B-"
                    TratarStatus = 2
                Case "-F-"
                    TratarStatus = 3
                Case Else
                    TratarStatus = -1
            End Select
        Else
            Select Case Status
                Case 0
                    TratarStatus = "-E-"
                Case 1
                    TratarStatus = "---"
                Case 2
                    TratarStatus = "-B-"
                Case 3
                    TratarStatus = "-F-"
                Case Else
                    TratarStatus = "-X-"
            End Select
        End If
    End Function

    Public Function CompEB(ByVal Texto As String, ByVal CrcLinha As Double, Optional ByVal QuebrarLinha As Boolean = True) As String
        Dim rtn As String = ""
        Dim C1 As Integer
        Dim C2 As Integer
        Dim TA As Integer
        Dim Tj As Integer

        Try
            ' Without wrapping, the text is truncated or right-padded with spaces from
            ' EspacoBranco to exactly CrcLinha characters. This requires EspacoBranco to be at
            ' least that long.
            If Not QuebrarLinha Then
                If Len(Texto) > CrcLinha Then
                    rtn = Texto.Substring(0, CrcLinha)
                Else
                    rtn = Texto & EspacoBranco.Substring(0, CrcLinha - Len(Texto))
                End If
            Else
                If Len(Texto) > CrcLinha Then
                    TA = Len(Texto)

                    ' Cuts the text into CrcLinha-sized pieces joined by line breaks, and the last
                    ' break is removed. For "abcdefg" with width 3, C1 runs 0, 3, 6, and the last
                    ' piece is shortened to 1, giving "abc", "def" and "g". Text that already fits
                    ' is returned unpadded.
                    For C1 = 0 To TA - 1 Step CrcLinha
                        Tj = CrcLinha

                        If C1 + Tj > Len(Texto) Then Tj = Len(Texto) - C1

                        rtn += Texto.Substring(C1, Tj) & vbNewLine
                    Next

                    rtn = rtn.Substring(0, Len(rtn) - 2)
                Else
                    rtn = Texto
                End If
            End If
        Catch ex As Exception
            TratarErro("CompEB: Nao é possivel realizar o processo de separacao", ex)
        End Try

        Return rtn
    End Function

    Public Function VerificarPrimos(ByVal N As String, ByVal Delimitador As String) As Boolean
        Dim VA As String() = Split(N, Delimitador)
        Dim C0, C1 As Integer

        For C0 = 0 To VA.Length - 1

            ' The early False relies on NumPrimos being in ascending order. For "2,9" with primes
            ' 2, 3, 5, 7, 11, the 2 matches, but 11 is reached before any match for 9, so the
            ' result is False. A value above every entry in NumPrimos passes.
            For C1 = 0 To NumPrimos.Length - 1

                If CInt(VA(C0)) = NumPrimos(C1) Then Exit For

                If NumPrimos(C1) > CInt(VA(C0)) Then Return False

            Next

        Next

        Return True
    End Function

    Public Function eInteiro(ByVal X As Double) As Boolean
        ' CInt rounds, so the two values are equal only when X has no fraction. Values outside the
        ' Integer range raise an overflow.
        If X = CInt(X) Then Return True Else Return False
    End Function

    Public Class OrgColuna_Integer
        Implements IComparer
        ''' <summary>
        ''' Index into SubItems for the column being sorted. Index 0 is the item's own text.
        ''' </summary>
        Dim Coluna As Integer

        Public Sub New(ByVal Z As Integer)
            Coluna = Z
        End Sub

        Private Function Valor(ByVal T As String) As Double
            ' Non-numeric cell text becomes Double.MinValue, so such rows sort before every number
            ' in ascending order.
            If IsNumeric(T) Then Return CDbl(T) Else Return Double.MinValue
        End Function

        Public Function Compare(ByVal X As Object, ByVal Y As Object) As Integer _
            Implements System.Collections.IComparer.Compare

            Try
                Dim A As Object
                Dim B As Object

                A = Valor(CType(X, ListViewItem).SubItems(Coluna).Text)
                B = Valor(CType(Y, ListViewItem).SubItems(Coluna).Text)

                ' Each numeric comparison is turned into the strings "0" and "1". String.Compare
                ' then yields -1, 0 or 1 in the direction of the numeric order.
                If CDbl(A) < CDbl(B) Then
                    A = "0"
                    B = "1"
                ElseIf CDbl(A) > CDbl(B) Then
                    A = "1"
                    B = "0"
                ElseIf CDbl(A) = CDbl(B) Then
                    A = "0"
                    B = "0"
                End If

                ' SortOrder None (0) and Ascending (1) sort ascending. Descending (2) swaps the
                ' arguments.
                If CType(X, ListViewItem).ListView.Sorting <= 1 Then
                    Return String.Compare(A, B)
                Else
                    Return String.Compare(B, A)
                End If

            Catch ex As Exception
                TratarErro("OrgColuna_Int: Erro geral", ex)
            End Try
        End Function

    End Class

    Public Class OrgColuna_String
        Implements IComparer

        Dim Coluna As Integer

        Public Sub New(ByVal Z As Integer)
            Coluna = Z
        End Sub

        Public Function Compare(ByVal X As Object, ByVal Y As Object) As Integer _
             Implements System.Collections.IComparer.Compare

            Try
                If CType(X, ListViewItem).ListView.Sorting <= 1 Then
                    ' Uses culture-sensitive string comparison on the cell text, in the same
                    ' direction rule as the numeric comparer.
                    Return String.Compare(CType(X, ListViewItem).SubItems(Coluna).Text, _
                                            CType(Y, ListViewItem).SubItems(Coluna).Text)
                Else
                    Return String.Compare(CType(Y, ListViewItem).SubItems(Coluna).Text, _
                                            CType(X, ListViewItem).SubItems(Coluna).Text)
                End If

            Catch ex As Exception
                TratarErro("OrgColuna_String: Erro geral", ex)
            End Try
        End Function

    End Class

    Public Class OrgColuna_Date
        Implements IComparer

        Dim Coluna As Integer

        Public Sub New(ByVal Z As Integer)
            Coluna = Z
        End Sub

        Public Function Compare(ByVal X As Object, ByVal Y As Object) As Integer _
            Implements System.Collections.IComparer.Compare

            Try
                ' Sorts ascending regardless of the ListView's Sorting setting. Both cells must
                ' convert to Date.
                Compare = Date.Compare(CType(CType(X, ListViewItem).SubItems(Coluna).Text, Date), _
                                       CDate(CType(CType(Y, ListViewItem).SubItems(Coluna).Text, Date)))
            Catch ex As Exception
                TratarErro("OrgColuna_Data: Erro geral", ex)
            End Try
        End Function

    End Class

End Module
