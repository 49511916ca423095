' Stand-in for Microsoft.VisualBasic's FileOpen, Print and FileClose, in the forms that
' Form1.SaveRaw calls. Mono's Visual Basic runtime writes their output as UTF-8 whatever the
' locale; on Windows they write the ANSI code page, the one that Chr uses, so that each
' Chr(byte) goes out as that one byte. This module writes that code page, and being in the root
' namespace, Form1's calls find it before Microsoft.VisualBasic's.
Imports System.Globalization
Imports System.IO
Imports System.Text
Module AnsiFileSystem
    Private ReadOnly OpenFiles As New Dictionary(Of Integer, StreamWriter)

    Public Sub FileOpen(ByVal FileNumber As Integer, ByVal FileName As String, ByVal Mode As OpenMode)
        OpenFiles(FileNumber) = New StreamWriter(FileName, Mode = OpenMode.Append, _
            Encoding.GetEncoding(CultureInfo.CurrentCulture.TextInfo.ANSICodePage))
    End Sub

    Public Sub Print(ByVal FileNumber As Integer, ByVal ParamArray Output() As Object)
        For Each Item As Object In Output
            OpenFiles(FileNumber).Write(Item)
        Next
    End Sub

    Public Sub FileClose(ByVal ParamArray FileNumbers() As Integer)
        For Each FileNumber As Integer In FileNumbers
            OpenFiles(FileNumber).Close()
            OpenFiles.Remove(FileNumber)
        Next
    End Sub
End Module
