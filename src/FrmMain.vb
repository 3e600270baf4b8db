' Main window of a fee calculator: its handlers pass menu, toolbar and input events to the shared
' MyRechnerForm, which reads and redraws the shared MyHonorarberechnung. Load must run first,
' because BarometerZeigen keeps the window width from its first call. Inputs are read on every
' change but shown formatted only when the user leaves a box. The layout, decimal places,
' barometer and always-on-top switches only change how the window looks.
Imports HoaiLib

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    Private Declare Function inet_addr Lib "wsock32.dll" (ByVal s As String) As Integer
    Private Declare Function SendARP Lib "iphlpapi.dll" (ByVal DestIP As Integer, ByVal SrcIP As Integer, ByRef pMACAddr As Integer, ByRef PhyAddrLen As Integer) As Integer
    Private Declare Sub CopyMemory Lib "kernel32" Alias "RtlMoveMemory" (ByRef dst As Byte, ByRef src As Integer, ByVal bcount As Integer)

    Private Sub FrmMain_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' BarometerZeigen(False) runs while the window still has its designed width, so its static
        ' Breite keeps that full width before the panel collapses.
        MyRechnerForm.Starten()
        BarometerZeigen(False)
        LetzteDateienZeigen()
        ExtrasEinrichten()
    End Sub

    ''' <summary>
    ''' A new calculation in the current edition: first table, empty inputs, no file.
    ''' </summary>
    Private Sub MnuNeu_Click(sender As Object, e As EventArgs) Handles mnuNeu.Click, tsbNeu.Click
        ' The current edition is read from the old object before it is replaced, so a new
        ' calculation keeps the chosen edition.
        MyHonorarberechnung = New Honorarberechnung(MyHonorarberechnung.AusgabeGewaehlt)
        MyRechnerForm.Starten()
        ' The file name is cleared before LetzteDateienZeigen, so the list is built with no open
        ' file.
        Dateiname = ""
        LetzteDateienZeigen()
    End Sub

    Private Sub CbxParargraph_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbxParargraph.SelectedIndexChanged
        ' SelectedIndex is -1 when nothing is chosen, and events that fire before a fee table
        ' exists are ignored.
        If cbxParargraph.SelectedIndex < 0 OrElse MyHonorartafel Is Nothing Then Return
        MyRechnerForm.TafelWaehlen(cbxParargraph.SelectedIndex)
        MyRechnerForm.ReDraw(False)
    End Sub

    Private Sub Eingabe_Changed(sender As Object, e As EventArgs) Handles cbxHonorarzone.SelectedIndexChanged, cbxhonorarsatz.SelectedIndexChanged,
            txtHonorarsatz.TextChanged, txtEingangsangabe.TextChanged, optLeistungsbildSub2.CheckedChanged, dgvLeistungsphasen.CellValueChanged,
            chkUmbauten.CheckedChanged, txtUmbauSatz.TextChanged, chkWiederholungen.CheckedChanged, txtWiederholungSatz.TextChanged,
            txtBesondereLeistungen.TextChanged, chkBesondereLeistungenNebenkostenwirksam.CheckedChanged, txtNebenkostensatz.TextChanged, txtMehrwertsteuersatz.TextChanged
        ' Any change to any input rereads all inputs; no ReDraw happens here, so the text is not
        ' reformatted while the user types.
        MyRechnerForm.Einlesen()
    End Sub

    ''' <summary>
    ''' Leaving a box or cell the user typed in shows its value formatted.
    ''' </summary>
    Private Sub Eingabe_Leave(sender As Object, e As EventArgs) Handles txtHonorarsatz.LostFocus, txtEingangsangabe.LostFocus, txtUmbauSatz.LostFocus,
            txtWiederholungSatz.LostFocus, txtBesondereLeistungen.LostFocus, txtNebenkostensatz.LostFocus, txtMehrwertsteuersatz.LostFocus,
            dgvLeistungsphasen.CellEndEdit
        MyRechnerForm.ReDraw(False)
    End Sub

    ''' <summary>
    ''' The plus/minus picture of a panel collapses or expands it; the sender's position in this
    ''' list is the panel's Index.
    ''' </summary>
    Private Sub PicTeilform_Click(sender As Object, e As EventArgs) Handles picHonorartafel.Click, picGrundhonorar.Click, picLeistungsphasen.Click,
            picErhoehungen.Click, picSonstiges.Click, picGesamthonorar.Click
        ' The order of this array must match the order of Teilformen: picHonorartafel is index 0
        ' and picGesamthonorar is index 5.
        Dim teil As RechnerTeilform = MyRechnerForm.Teilformen(Array.IndexOf({picHonorartafel, picGrundhonorar, picLeistungsphasen, picErhoehungen, picSonstiges, picGesamthonorar}, sender))
        If teil.Eingeblendet Then
            teil.Ausblenden(teil.Index)
        Else
            teil.Einblenden(teil.Index)
        End If
    End Sub

    Private Sub KompaktToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KompaktToolStripMenuItem.Click
        For Each teil As RechnerTeilform In MyRechnerForm.Teilformen
            ' The second argument is True only for the panel at Index 5, the last entry in the
            ' picture list.
            teil.Ausblenden(teil.Index, teil.Index = 5)
        Next
    End Sub

    Private Sub ErweitertToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ErweitertToolStripMenuItem.Click
        For Each teil As RechnerTeilform In MyRechnerForm.Teilformen
            teil.Einblenden(teil.Index, teil.Index = 5)
        Next
    End Sub

    ''' <summary>
    ''' One decimal more or fewer for the v.H. values, between 0 and 2, kept in the settings.
    ''' </summary>
    Private Sub Enhance_Click(sender As Object, e As EventArgs) Handles mnuEnhance.Click, tsbEnhance.Click
        ' The value is clamped in NKvHSetzen, so clicking again at 2 decimals stays at 2 (2+1=3
        ' becomes 2).
        NKvHSetzen(MyHonorarberechnung.NKvH + 1)
    End Sub

    Private Sub Reduce_Click(sender As Object, e As EventArgs) Handles mnuReduce.Click, tsbReduce.Click
        NKvHSetzen(MyHonorarberechnung.NKvH - 1)
    End Sub

    Private Sub NKvHSetzen(ByVal Stellen As Integer)
        ' Clamped to 0..2, for example -1 becomes 0 and 3 becomes 2.
        MyHonorarberechnung.NKvH = CShort(Math.Min(Math.Max(Stellen, 0), 2))
        ' The value is also written to My.Settings, so the chosen number of decimals is kept
        ' there.
        My.Settings.NKvH = MyHonorarberechnung.NKvH
        MyRechnerForm.ReDraw(False)
    End Sub

    Private Sub Barometer_Click(sender As Object, e As EventArgs) Handles BarometerToolStripMenuItem.Click, tsbBarometer.Click
        ' Checked is read late-bound from whichever item raised the event, the menu item or the
        ' toolbar button.
        BarometerZeigen(sender.Checked)
    End Sub

    ''' <summary>
    ''' Shows or hides the barometer panel; the menu item and the toolbar button follow.
    ''' </summary>
    Private Sub BarometerZeigen(ByVal Zeigen As Boolean)
        ' The width with the panel, as the designer lays it out: taken at the first call, from Load.
        Static Breite As Integer = ClientSize.Width
        BarometerToolStripMenuItem.Checked = Zeigen
        tsbBarometer.Checked = Zeigen
        SplitContainer1.Panel2Collapsed = Not Zeigen
        ' When hidden, the window shrinks to the width of the left panel; for example, Breite 900
        ' with SplitterDistance 600 gives a width of 600.
        ClientSize = New Size(If(Zeigen, Breite, SplitContainer1.SplitterDistance), ClientSize.Height)
    End Sub

    Private Sub CmdReset_Click(sender As Object, e As EventArgs) Handles cmdReset.Click
        ' The current net fee becomes the barometer's base, so later changes are measured against
        ' it.
        MyRechnerForm.BarometerBasis = MyHonorarberechnung.Nettohonorar
        MyRechnerForm.ReDraw(False)
    End Sub

    Private Sub FixOnTopToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FixOnTopToolStripMenuItem.Click
        ' The window stays above other windows exactly while this menu item is checked.
        TopMost = FixOnTopToolStripMenuItem.Checked
    End Sub

    Private Sub MnuBeenden_Click(sender As Object, e As EventArgs) Handles mnuBeenden.Click
        Close()
    End Sub
End Class
