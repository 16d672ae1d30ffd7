' Stand-in for the Brother b-PAC label printer SDK (bpac). It is not that SDK and renders no label
' design: the label file is only checked to exist, and any object name gives an object. EndPrint
' prints what the program set - the label file's name and each object's name and text - as a plain
' PostScript page (Courier; characters outside printable ASCII print as ?), one page per copy, in
' one job to the printer SetPrinter named, with CUPS: lp -d <printer> -t <title>, reading stdin.
' On the cups-pdf queue the job becomes a PDF whose text pdftotext reads back.
Imports System.IO
Imports System.Text

Namespace Global.bpac
    Public Enum PrintOptionConstants
        bpoDefault = 0
    End Enum

    ' A named object of the label (barcode, text); only its text is kept.
    Public Class LabelObject
        Friend ReadOnly Name As String

        Friend Sub New(objectName As String)
            Name = objectName
        End Sub

        Public Property Text As String = ""
    End Class

    Public Class Document
        Private labelFile As String
        Private printer As String
        Private title As String
        Private ReadOnly objects As New List(Of LabelObject)
        Private ReadOnly pages As New List(Of String)

        ' Opens a label file; False when it does not exist.
        Public Function Open(labelFile As String) As Boolean
            Close()
            If Not File.Exists(labelFile) Then Return False
            Me.labelFile = labelFile
            Return True
        End Function

        ' Picks the printer; True when CUPS has a printer of that name.
        Public Function SetPrinter(printerName As String, fitPage As Boolean) As Boolean
            printer = printerName
            Dim info As New ProcessStartInfo("lpstat", "-p """ & printerName & """") With {
                .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
            Using lpstat As Process = Process.Start(info)
                lpstat.StandardOutput.ReadToEnd()
                lpstat.StandardError.ReadToEnd()
                lpstat.WaitForExit()
                Return lpstat.ExitCode = 0
            End Using
        End Function

        ' The object of that name in the open label; Nothing when no label is open.
        Public Function GetObject(name As String) As LabelObject
            If labelFile Is Nothing Then Return Nothing
            Dim found As LabelObject = objects.Find(Function(o) o.Name = name)
            If found Is Nothing Then
                found = New LabelObject(name)
                objects.Add(found)
            End If
            Return found
        End Function

        ' Starts a print job; the title is docName, or the label file's name when it is empty.
        Public Function StartPrint(docName As String, options As PrintOptionConstants) As Boolean
            If labelFile Is Nothing Then Return False
            pages.Clear()
            title = If(docName <> "", docName, labelFile.Substring(labelFile.LastIndexOfAny({"\"c, "/"c}) + 1))
            Return True
        End Function

        ' Adds copyCount pages of the label as it stands now to the job.
        Public Function PrintOut(copyCount As Integer, options As PrintOptionConstants) As Boolean
            If labelFile Is Nothing OrElse title Is Nothing Then Return False
            Dim lines As New List(Of String) From {"Label: " & labelFile}
            For Each o As LabelObject In objects
                lines.Add(o.Name & ": " & o.Text)
            Next
            Dim page As New StringBuilder("/Courier findfont 12 scalefont setfont" & vbLf)
            For i As Integer = 0 To lines.Count - 1
                page.Append("72 " & (760 - 16 * i) & " moveto (" & PsString(lines(i)) & ") show" & vbLf)
            Next
            page.Append("showpage" & vbLf)
            For i As Integer = 1 To copyCount
                pages.Add(page.ToString())
            Next
            Return True
        End Function

        ' Sends the job's pages to the printer; True when lp took the job.
        Public Function EndPrint() As Boolean
            If title Is Nothing OrElse pages.Count = 0 Then Return False
            Dim ps As New StringBuilder("%!PS-Adobe-3.0" & vbLf)
            ps.Append("%%Pages: " & pages.Count & vbLf & "%%EndComments" & vbLf)
            For i As Integer = 0 To pages.Count - 1
                ps.Append("%%Page: " & (i + 1) & " " & (i + 1) & vbLf & pages(i))
            Next
            ps.Append("%%EOF" & vbLf)
            Dim info As New ProcessStartInfo("lp", "-d """ & printer & """ -t """ & title & """") With {
                .UseShellExecute = False, .RedirectStandardInput = True,
                .RedirectStandardOutput = True, .RedirectStandardError = True}
            Using lp As Process = Process.Start(info)
                Dim bytes As Byte() = Encoding.ASCII.GetBytes(ps.ToString())
                lp.StandardInput.BaseStream.Write(bytes, 0, bytes.Length)
                lp.StandardInput.Close()
                lp.StandardOutput.ReadToEnd()
                lp.StandardError.ReadToEnd()
                lp.WaitForExit()
                pages.Clear()
                title = Nothing
                Return lp.ExitCode = 0
            End Using
        End Function

        Public Sub Close()
            labelFile = Nothing
            title = Nothing
            objects.Clear()
            pages.Clear()
        End Sub

        ' Text as a PostScript string body: \ ( ) escaped, anything outside printable ASCII as ?.
        Private Shared Function PsString(text As String) As String
            Dim s As New StringBuilder()
            For Each c As Char In text
                If c = "\"c OrElse c = "("c OrElse c = ")"c Then
                    s.Append("\"c).Append(c)
                ElseIf c < " "c OrElse c > "~"c Then
                    s.Append("?"c)
                Else
                    s.Append(c)
                End If
            Next
            Return s.ToString()
        End Function
    End Class
End Namespace
