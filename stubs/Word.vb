Imports System.IO
Imports System.Runtime.InteropServices

''' <summary>
''' Stand-in for Microsoft Word, which is not to be had here; CreateObject("Word.Application")
''' finds it by its ProgId. It has only what the export calls: it keeps the typed text paragraph
''' by paragraph and, when made visible, writes it to a file in the temp folder and names that
''' file on standard output.
''' </summary>
<ProgId("Word.Application")>
Public Class WordStandIn

    Public ReadOnly Property Documents As WordStandIn
        Get
            Return Me
        End Get
    End Property

    Public ReadOnly Property Selection As WordStandIn
        Get
            Return Me
        End Get
    End Property

    Private ReadOnly Absaetze As New List(Of String) From {""}

    Public Function Add() As WordStandIn
        Return Me
    End Function

    Public Sub TypeText(ByVal Text As String)
        Absaetze(Absaetze.Count - 1) &= Text
    End Sub

    Public Sub TypeParagraph()
        Absaetze.Add("")
    End Sub

    Public WriteOnly Property Visible As Boolean
        Set(ByVal value As Boolean)
            If Not value Then Return
            Dim datei As String = Path.Combine(Path.GetTempPath(), "HOAI50-Word-" & Now.ToString("yyyyMMdd-HHmmss-fff") & ".txt")
            File.WriteAllLines(datei, Absaetze)
            Console.WriteLine(datei)
        End Set
    End Property

End Class
