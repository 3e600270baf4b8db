Imports System.IO
Imports HoaiLib

Partial Public Class FrmMain

    ''' <summary>The file of the current calculation, "" while it has none.</summary>
    Private Dateiname As String = ""

    ''' <summary>Shows a file dialog and returns the user's answer; a test puts its own answer here.</summary>
    Friend Dateiauswahl As Func(Of FileDialog, DialogResult) = Function(dialog) dialog.ShowDialog(Me)

    Private Sub MnuSpeichern_Click(sender As Object, e As EventArgs) Handles mnuSpeichern.Click, tsbSpeichern.Click
        If Dateiname = "" Then
            MnuSpeichernUnter_Click(sender, e)
        Else
            Speichern(Dateiname)
        End If
    End Sub

    Private Sub MnuSpeichernUnter_Click(sender As Object, e As EventArgs) Handles mnuSpeichernUnter.Click
        SaveFileDialog1.Filter = "Honorarberechnung (*.hbr)|*.hbr"
        If Dateiauswahl(SaveFileDialog1) = DialogResult.OK Then Speichern(SaveFileDialog1.FileName)
    End Sub

    Private Sub Speichern(ByVal Datei As String)
        MyHonorarberechnung.Speichern(Datei)
        DateiMerken(Datei)
    End Sub

    Private Sub MnuOeffnen_Click(sender As Object, e As EventArgs) Handles mnuOeffnen.Click, tsbOeffnen.Click
        Using dialog As New OpenFileDialog With {.Filter = "Honorarberechnung (*.hbr)|*.hbr", .DefaultExt = "hbr"}
            If Dateiauswahl(dialog) = DialogResult.OK Then Oeffnen(dialog.FileName)
        End Using
    End Sub

    Private Sub MnuLastFile_Click(sender As Object, e As EventArgs) Handles mnuLastFile_01.Click, mnuLastFile_02.Click, mnuLastFile_03.Click, mnuLastFile_04.Click, mnuLastFile_05.Click
        Oeffnen(CType(sender, ToolStripMenuItem).Text)
    End Sub

    ''' <summary>
    ''' Restores the calculation of a file; one that cannot be read leaves the current one as it was.
    ''' </summary>
    Private Sub Oeffnen(ByVal Datei As String)
        Try
            MyHonorarberechnung = Honorarberechnung.Oeffnen(Datei)
        Catch ex As Exception
            MsgBox("Die Datei " & Datei & " kann nicht gelesen werden.", MsgBoxStyle.Exclamation, "HOAI-Honorarrechner")
            Return
        End Try
        MyHonorartafel = MyHonorarberechnung.Tafel
        MyRechnerForm.ReDraw(True)
        DateiMerken(Datei)
    End Sub

    ''' <summary>
    ''' Makes the file the current one and puts it first in the settings lastfile_01 to
    ''' lastfile_05, without duplicates.
    ''' </summary>
    Private Sub DateiMerken(ByVal Datei As String)
        Dateiname = Datei
        Dim liste As List(Of String) = {Datei}.Concat(LetzteDateien().Where(Function(d) d <> Datei)).Take(5).ToList()
        For k As Integer = 1 To 5
            My.Settings("lastfile_0" & k) = If(k <= liste.Count, liste(k - 1), "")
        Next
        LetzteDateienZeigen()
    End Sub

    Private Function LetzteDateien() As List(Of String)
        Return Enumerable.Range(1, 5).Select(Function(k) CStr(My.Settings("lastfile_0" & k))).Where(Function(d) d <> "").ToList()
    End Function

    ''' <summary>
    ''' mnuLastFile_01 to _05 show the recent files, hidden while empty; the status bar names the
    ''' current file.
    ''' </summary>
    Private Sub LetzteDateienZeigen()
        Dim eintraege() As ToolStripMenuItem = {mnuLastFile_01, mnuLastFile_02, mnuLastFile_03, mnuLastFile_04, mnuLastFile_05}
        Dim liste As List(Of String) = LetzteDateien()
        For k As Integer = 0 To 4
            eintraege(k).Text = If(k < liste.Count, liste(k), "")
            eintraege(k).Visible = k < liste.Count
        Next
        mnuLastFileSeparator.Visible = liste.Count > 0
        tsslFileName.Text = Path.GetFileName(Dateiname)
    End Sub

    Private Sub MnuProjekteigenschaften_Click(sender As Object, e As EventArgs) Handles mnuProjekteigenschaften.Click, tsbProjekteigenschaften.Click
        Using dialog As New frmProjekteigenschafte
            dialog.ShowDialog(Me)
        End Using
    End Sub

End Class
