Imports System.IO
Imports System.Runtime.InteropServices

''' <summary>
''' Stand-in for Microsoft Excel, which is not to be had here; CreateObject("Excel.Application")
''' finds it by its ProgId. It has only what the export calls: one workbook with one sheet whose
''' cells keep values and formulas and, when made visible, are written as CSV (separated by ";",
''' formulas as written) to a file in the temp folder, which it names on standard output.
''' </summary>
<ProgId("Excel.Application")>
Public Class ExcelStandIn

    ''' <summary>One cell; a formula is kept as its text.</summary>
    Public Class Zelle
        Public Property Value As Object
        Public Property Formula As String
    End Class

    Private ReadOnly Zellen As New Dictionary(Of Integer, Dictionary(Of Integer, Zelle))

    Public ReadOnly Property Workbooks As ExcelStandIn
        Get
            Return Me
        End Get
    End Property

    Public ReadOnly Property ActiveSheet As ExcelStandIn
        Get
            Return Me
        End Get
    End Property

    Public Function Add() As ExcelStandIn
        Return Me
    End Function

    Public ReadOnly Property Cells(ByVal Zeile As Integer, ByVal Spalte As Integer) As Zelle
        Get
            If Not Zellen.ContainsKey(Zeile) Then Zellen(Zeile) = New Dictionary(Of Integer, Zelle)
            If Not Zellen(Zeile).ContainsKey(Spalte) Then Zellen(Zeile)(Spalte) = New Zelle
            Return Zellen(Zeile)(Spalte)
        End Get
    End Property

    Public WriteOnly Property Visible As Boolean
        Set(ByVal value As Boolean)
            If Not value Then Return
            Dim zeilen As New List(Of String)
            For z As Integer = 1 To If(Zellen.Count = 0, 0, Zellen.Keys.Max())
                Dim spalten As Integer = If(Zellen.ContainsKey(z), Zellen(z).Keys.Max(), 0)
                zeilen.Add(String.Join(";", Enumerable.Range(1, spalten).Select(Function(s) Inhalt(z, s))))
            Next
            Dim datei As String = Path.Combine(Path.GetTempPath(), "HOAI50-Excel-" & Now.ToString("yyyyMMdd-HHmmss-fff") & ".csv")
            File.WriteAllLines(datei, zeilen)
            Console.WriteLine(datei)
        End Set
    End Property

    Private Function Inhalt(ByVal Zeile As Integer, ByVal Spalte As Integer) As String
        If Not Zellen(Zeile).ContainsKey(Spalte) Then Return ""
        Dim zelle As Zelle = Zellen(Zeile)(Spalte)
        If zelle.Formula <> "" Then Return zelle.Formula
        Return Convert.ToString(zelle.Value, Globalization.CultureInfo.InvariantCulture)
    End Function

End Class
