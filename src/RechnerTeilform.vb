''' <summary>
''' Models one collapsible section of the main calculator form, picked by an index from 0 to 5, and
''' switches the matching group box on FrmMain between a collapsed summary view and an expanded
''' input view. Ausblenden shrinks the box to Hoehe_min, disables its inputs, writes Ergebnistext
''' into a right-aligned summary label and shows a plus icon. Einblenden restores Hoehe_max, enables
''' the inputs again, hides the label and shows a minus icon. Both heights and the label position
''' are scaled by DarstellungsFaktor, which must be set before either method runs. After a change,
''' both methods can restack all six boxes from top to bottom and resize the form.
''' </summary>
Public Class RechnerTeilform

    Private mBezeichnung As String
    Private mEingeblendet As Boolean
    ''' <summary>
    ''' Unscaled heights as passed to the constructor; the Hoehe_min and Hoehe_max getters multiply
    ''' them by DarstellungsFaktor on each read, so the stored values stay the same when the factor
    ''' changes.
    ''' </summary>
    Private mHoehe_min As Long
    Private mHoehe_max As Long

    ''' <summary>
    ''' Stored as Integer but exposed through the Short property Index; only the setter assigns it,
    ''' and it only takes Short values, so the CShort in the getter cannot overflow.
    ''' </summary>
    Private mIndex As Integer
    ''' <summary>
    ''' When False, collapsing a section leaves its summary label hidden, so a collapsed box shows
    ''' no result text; the constructor does not set it, so it starts False.
    ''' </summary>
    Private mShowFrameSummery As Boolean
    ''' <summary>
    ''' Scale applied to both heights and to the right edge of the summary labels; the constructor
    ''' does not set it, so it starts at 0.0, and at that value Hoehe_min and Hoehe_max both read as
    ''' 0.
    ''' </summary>
    Private mDarstellungsfaktor As Double

    ''' <summary>
    ''' Assigns through the properties rather than the fields; DarstellungsFaktor and
    ''' ShowFrameSummery keep their defaults until they are set separately.
    ''' </summary>
    Sub New(ByVal kBezeichnung As String, ByVal kHoehe_min As Long, ByVal kHoehe_max As Long, ByVal kEingeblendet As Boolean, ByVal kIndex As Int16)
        Bezeichnung = kBezeichnung
        Hoehe_min = kHoehe_min
        Hoehe_max = kHoehe_max
        Eingeblendet = kEingeblendet
        Index = kIndex
    End Sub
    Public Property Bezeichnung() As String
        Get
            Return mBezeichnung
        End Get
        Set(ByVal value As String)
            mBezeichnung = value
        End Set
    End Property
    Public Property Eingeblendet() As Boolean
        Get
            Return mEingeblendet
        End Get
        Set(ByVal value As Boolean)
            mEingeblendet = value
        End Set
    End Property
    Public Property Hoehe_min() As Long
        Get
            ' CLng rounds half to even: a stored 30 with factor 1.25 gives 37.5, which is returned
            ' as 38.
            Return CLng(mHoehe_min * DarstellungsFaktor)
        End Get
        Set(ByVal value As Long)
            mHoehe_min = value
        End Set
    End Property
    Public Property Hoehe_max() As Long
        Get
            Return CLng(mHoehe_max * DarstellungsFaktor)
        End Get
        Set(ByVal value As Long)
            mHoehe_max = value
        End Set
    End Property


    Public Property Index() As Short
        Get
            Return CShort(mIndex)
        End Get
        Set(ByVal value As Short)
            mIndex = value
        End Set
    End Property

    Public Property ShowFrameSummery() As Boolean
        Get
            Return mShowFrameSummery
        End Get
        Set(ByVal value As Boolean)
            mShowFrameSummery = value
        End Set
    End Property

    ''' <summary>
    ''' Builds the one-line summary for a collapsed section's label from the global MyHonorartafel
    ''' and MyHonorarberechnung objects (and, for index 1, the zone combo box text), so it reflects
    ''' their values at the moment of reading. The case is chosen by this object's own Index; any
    ''' index outside 0 to 5 yields an empty string.
    ''' </summary>
    Public ReadOnly Property Ergebnistext As String
        Get
            Select Case Index
                Case 0
                    Return MyHonorartafel.Paragraph & ": " & MyHonorartafel.Leistungsbild
                Case 1
                    Return "HZ: " & FrmMain.cbxHonorarzone.Text & "; Satz: " & Format(MyHonorartafel.Honorarsatz, "#,##0.00 %") & "; Honorar = " & Format(MyHonorartafel.Grundhonorar, "#,##0.00") & MyHonorartafel.Waehrung
                Case 2
                    Return MyHonorartafel.LeistungsphasenGesamtbewertung & " v.H.; " & Format(MyHonorartafel.GrundhonorarBewertet, "#,##0.00") & MyHonorartafel.Waehrung
                Case 3
                    Return Format(MyHonorartafel.Erhoehung, "#,##0.00") & MyHonorartafel.Waehrung
                Case 4
                    ' Index 4 shows special services and incidental costs added together as one
                    ' amount.
                    Return Format(MyHonorarberechnung.BesondereLeistungen + MyHonorarberechnung.Nebenkosten, "#,##0.00") & MyHonorartafel.Waehrung
                Case 5
                    Return "netto : " & Format(MyHonorarberechnung.Nettohonorar, "#,##0.00") & MyHonorartafel.Waehrung
                Case Else
                    Return ""
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Numeric form of Eingeblendet: 0 when collapsed, 1 when expanded.
    ''' </summary>
    Public ReadOnly Property Zustand() As Integer
        Get
            Select Case Eingeblendet
                Case False
                    Return 0
                Case True
                    Return 1
            End Select

        End Get
    End Property

    Public Property DarstellungsFaktor() As Double
        Get
            Return mDarstellungsfaktor
        End Get
        Set(ByVal value As Double)
            mDarstellungsfaktor = value
        End Set
    End Property

    ''' <summary>
    ''' Collapses the section chosen by the Index parameter, which shadows the Index property inside
    ''' this method. The label text still comes from Ergebnistext, which uses the object's own
    ''' Index, so text and box correspond only when both are equal. Eingeblendet is cleared first,
    ''' even when the parameter matches no case.
    ''' </summary>
    Public Sub Ausblenden(ByVal Index As Long, Optional ByVal DoRisize As Boolean = True)
        Eingeblendet = False

        With FrmMain

            Select Case Index
                Case 0
                    .lblHonorartafel.Text = Ergebnistext
                    ' Left is computed from the label's current Width so that its right edge sits
                    ' at 428 scaled by the factor, e.g. factor 1.25 and width 200 give Left = 535
                    ' - 200 = 335.
                    .lblHonorartafel.Left = CInt((428) * DarstellungsFaktor - .lblHonorartafel.Width)
                    .lblHonorartafel.Visible = ShowFrameSummery
                    .cbxParargraph.Enabled = False
                    .txtLeistungsbild.Enabled = False
                    ' The plus icon marks the box as expandable; Einblenden swaps in the minus
                    ' icon.
                    .picHonorartafel.Image = My.Resources._09427_plus

                    .gbxHonorartafel.Height = CInt(Hoehe_min)
                Case 1
                    .lblGrundhonorar.Text = Ergebnistext
                    .lblGrundhonorar.Left = CInt((428) * DarstellungsFaktor - .lblGrundhonorar.Width)
                    .lblGrundhonorar.Visible = ShowFrameSummery
                    .cbxHonorarzone.Enabled = False
                    .cbxhonorarsatz.Enabled = False
                    .txtHonorarsatz.Enabled = False
                    .txtEingangsangabe.Enabled = False
                    .txtGrundhonorar.Enabled = False
                    .picGrundhonorar.Image = My.Resources._09427_plus

                    .gbxGrundhonorar.Height = CInt(Hoehe_min)
                Case 2
                    .lblLeistungsphasen.Text = Ergebnistext
                    .lblLeistungsphasen.Left = CInt((428) * DarstellungsFaktor - .lblLeistungsphasen.Width)
                    .lblLeistungsphasen.Visible = ShowFrameSummery
                    .dgvLeistungsphasen.Enabled = False
                    .optLeistungsbildSub1.Enabled = False
                    .optLeistungsbildSub2.Enabled = False
                    .txtGesamtbewertung.Enabled = False
                    .txtGrundhonorarBewertet.Enabled = False
                    .picLeistungsphasen.Image = My.Resources._09427_plus

                    .gbxLeistungsphasen.Height = CInt(Hoehe_min)
                Case 3
                    .lblErhoehung.Text = Ergebnistext
                    .lblErhoehung.Left = CInt((428) * DarstellungsFaktor - .lblErhoehung.Width)
                    .lblErhoehung.Visible = ShowFrameSummery
                    ' Section 3 also removes its check boxes from the tab order, and Einblenden
                    ' puts them back.
                    .chkUmbauten.Enabled = False
                    .chkUmbauten.TabStop = False
                    .chkWiederholungen.Enabled = False
                    .chkWiederholungen.TabStop = False
                    .txtUmbauSatz.Enabled = False
                    .txtWiederholungSatz.Enabled = False
                    .txtUmbauHonorar.Enabled = False
                    .txtWiederholungHonorar.Enabled = False
                    .picErhoehungen.Image = My.Resources._09427_plus

                    .gbxErhoehungen.Height = CInt(Hoehe_min)
                Case 4
                    .lblSonstiges.Text = Ergebnistext
                    .lblSonstiges.Left = CInt((428) * DarstellungsFaktor - .lblSonstiges.Width)
                    .lblSonstiges.Visible = ShowFrameSummery
                    .chkBesondereLeistungenNebenkostenwirksam.Enabled = False
                    .txtBesondereLeistungen.Enabled = False
                    .txtZwischensumme.Enabled = False
                    .txtNebenkostensatz.Enabled = False
                    .txtNebenkosten.Enabled = False
                    .picSonstiges.Image = My.Resources._09427_plus

                    .gbxSonstiges.Height = CInt(Hoehe_min)
                Case 5
                    .lblGesamthonorar.Text = Ergebnistext
                    .lblGesamthonorar.Left = CInt((428) * DarstellungsFaktor - .lblGesamthonorar.Width)
                    .lblGesamthonorar.Visible = ShowFrameSummery
                    .txtNettohonorar.Enabled = False
                    .txtMehrwertsteuersatz.Enabled = False
                    .txtMehrwertsteuer.Enabled = False
                    .txtBruttohonorar.Enabled = False
                    .picGesamthonorar.Image = My.Resources._09427_plus

                    .gbxGesamthonorar.Height = CInt(Hoehe_min)
            End Select

            ' Restacks all six boxes in fixed order, each starting 5 pixels below the previous
            ' box's bottom: with heights 30 and 40 the first three tops are 5, 40 and 85. With
            ' DoRisize False only the changed box's height moves and the other boxes keep their
            ' tops, so boxes may overlap or leave gaps until a later call restacks them.
            If DoRisize Then

                .gbxHonorartafel.Top = 5

                .gbxGrundhonorar.Top = .gbxHonorartafel.Top + .gbxHonorartafel.Height + 5

                .gbxLeistungsphasen.Top = .gbxGrundhonorar.Top + .gbxGrundhonorar.Height + 5

                .gbxErhoehungen.Top = .gbxLeistungsphasen.Top + .gbxLeistungsphasen.Height + 5

                .gbxSonstiges.Top = .gbxErhoehungen.Top + .gbxErhoehungen.Height + 5

                .gbxGesamthonorar.Top = .gbxSonstiges.Top + .gbxSonstiges.Height + 5

                ' The form height is taken from MyRechnerForm.Hoehe after the boxes have been
                ' repositioned.
                .Height = CInt(MyRechnerForm.Hoehe)

            End If

        End With
    End Sub

    ''' <summary>
    ''' Mirror of Ausblenden: marks the section expanded, enables its inputs, hides the summary
    ''' label and grows the box to the scaled Hoehe_max; here too the Index parameter shadows the
    ''' property.
    ''' </summary>
    Public Sub Einblenden(ByVal Index As Long, Optional ByVal DoRisize As Boolean = True)

        Eingeblendet = True
        With FrmMain
            Select Case Index
                Case 0
                    .lblHonorartafel.Visible = False
                    .cbxParargraph.Enabled = True
                    .txtLeistungsbild.Enabled = True
                    .picHonorartafel.Image = My.Resources._09426_minus

                    .gbxHonorartafel.Height = CInt(Hoehe_max)
                Case 1
                    .lblGrundhonorar.Visible = False
                    .cbxHonorarzone.Enabled = True
                    .cbxhonorarsatz.Enabled = True
                    .txtHonorarsatz.Enabled = True
                    .txtEingangsangabe.Enabled = True
                    .txtGrundhonorar.Enabled = True
                    .picGrundhonorar.Image = My.Resources._09426_minus

                    .gbxGrundhonorar.Height = CInt(Hoehe_max)
                Case 2
                    .lblLeistungsphasen.Visible = False
                    .dgvLeistungsphasen.Enabled = True
                    .optLeistungsbildSub1.Enabled = True
                    .optLeistungsbildSub2.Enabled = True
                    .txtGesamtbewertung.Enabled = True
                    .txtGrundhonorarBewertet.Enabled = True
                    .picLeistungsphasen.Image = My.Resources._09426_minus
                    .gbxLeistungsphasen.Height = CInt(Hoehe_max)
                Case 3
                    .lblErhoehung.Visible = False
                    .chkUmbauten.Enabled = True
                    .chkUmbauten.TabStop = True
                    .chkWiederholungen.Enabled = True
                    .chkWiederholungen.TabStop = True
                    .txtUmbauSatz.Enabled = True
                    .txtWiederholungSatz.Enabled = True
                    .txtUmbauHonorar.Enabled = True
                    .txtWiederholungHonorar.Enabled = True
                    .picErhoehungen.Image = My.Resources._09426_minus

                    .gbxErhoehungen.Height = CInt(Hoehe_max)
                Case 4
                    .lblSonstiges.Visible = False
                    .chkBesondereLeistungenNebenkostenwirksam.Enabled = True
                    .txtBesondereLeistungen.Enabled = True
                    .txtZwischensumme.Enabled = True
                    .txtNebenkostensatz.Enabled = True
                    .txtNebenkosten.Enabled = True
                    .picSonstiges.Image = My.Resources._09426_minus

                    .gbxSonstiges.Height = CInt(Hoehe_max)
                Case 5
                    .lblGesamthonorar.Visible = False
                    .txtNettohonorar.Enabled = True
                    .txtMehrwertsteuersatz.Enabled = True
                    .txtMehrwertsteuer.Enabled = True
                    .txtBruttohonorar.Enabled = True
                    .picGesamthonorar.Image = My.Resources._09426_minus

                    .gbxGesamthonorar.Height = CInt(Hoehe_max)
            End Select

        ' Same restacking as in Ausblenden; any change to spacing or box order has to be made in
        ' both places.
        If DoRisize Then

            .gbxHonorartafel.Top = 5

            .gbxGrundhonorar.Top = .gbxHonorartafel.Top + .gbxHonorartafel.Height + 5

            .gbxLeistungsphasen.Top = .gbxGrundhonorar.Top + .gbxGrundhonorar.Height + 5

            .gbxErhoehungen.Top = .gbxLeistungsphasen.Top + .gbxLeistungsphasen.Height + 5

            .gbxSonstiges.Top = .gbxErhoehungen.Top + .gbxErhoehungen.Height + 5

            .gbxGesamthonorar.Top = .gbxSonstiges.Top + .gbxSonstiges.Height + 5

            .Height = CInt(MyRechnerForm.Hoehe)

        End If
        End With
    End Sub

End Class
