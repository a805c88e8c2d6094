Public Class FrmMain


    ''' <summary>
    ''' Appended to the window title by the Taal_ routines.
    ''' </summary>
    Dim Versie As String = "(v 05.2012)"

    ''' <summary>
    ''' The text boxes must hold numbers: each implicit conversion throws on any other text, and
    ''' BtnStart_Click shows the reason in a message box.
    ''' Decimals are rounded for the Integer fields.
    ''' </summary>
    Dim intInhoud As Integer
    Dim intToerental As Integer
    Dim dblDruk As Double
    Dim intLtemp As Integer
    ''' <summary>
    ''' Density of air at 0 °C in grams per litre. Pressure is scaled against 1000 mbar later.
    ''' </summary>
    Dim dbltLucht_bij_nul_graden As Double = 1.293
    Dim dbltLuchtgewicht_bij_motortemp As Double
    Dim dblLuchtgewichtMotortemp_bij_spruitstukdruk As Double
    Dim dblArbeidsslagen As Double
    Dim dblLMzonderCorrectie As Double
    Dim dblLMmetCorrectie As Double
    Dim dblLMmetCorrectiesec As Double
    Dim dblLMinKiloperUur As Double
    Dim GramPerSlag As Double
    Dim AantalCil As Integer
    Dim OmwHz As Double
    Dim IntMotorCorrectie As Integer
    Dim Taal As String

#Region "| Initialize Form |"

    Public Sub New()
        MyBase.New()

        'Required for Windows Form Designer support
        InitializeComponent()

    End Sub

#End Region

    Private Sub BtnEinde_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEinde.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' Activated fires every time the form regains focus, not just once. The texts are therefore
    ''' rewritten after each dialog or window switch; LblMelding only while no correction is applied,
    ''' so the correction notice stays.
    ''' </summary>
    Private Sub FrmMain_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        '×××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××
        'Initialise
        '×××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××
        ' voorgedefinieerde taal instellingen
        Taal = "nl-NL"
        ' Taal is fixed to nl-NL just above, so only Taal_NL runs. The last branch catches every
        ' value other than the two named ones.
        If Taal = "nl-NL" Then
            Taal_NL()
        ElseIf Taal = "de-DE" Then
            Taal_DE()
        ElseIf Taal <> "nl-NL" Then
            Taal_EN()
        End If
        '×××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××
    End Sub

    Private Sub FrmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '×××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××
        CBcor.Checked = False 'instellingen
        LblMelding.ForeColor = Color.Green
        '×××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××
    End Sub

#Region "| Initialise language |"

    Sub Taal_NL()
        'instelling taal NL
        Lblinfo.Text = "Vul alle velden in en klik op start om de berekening te starten."
        If CBcor.Checked = False Then LblMelding.Text = "Er word geen correctie voor de inwendige weerstand van de motor toegepast."
        ActiveForm.Text = "Maf-Calc " & Versie
        Label1.Text = "Berekening voor aangezogen luchthoeveelheid"
        Label2.Text = "Cilinderinhoud"
        Label3.Text = "Motor toerental"
        Label7.Text = "Omw/min"
        Label4.Text = "Spruitstukdruk"
        Label8.Text = "mBar(absoluut)"
        Label5.Text = "Inlaatlucht temperatuur"
        Label9.Text = "Graden celcius"
        Label11.Text = "Aantal cilinders"
        CBcor.Text = "Correctie voor de inwendige weerstand van de motor toepassen. "
        BtnWis.Text = "Wissen gegevens"
        BtnEinde.Text = "Einde"

    End Sub

    Sub Taal_EN()
        'instelling taal EN
        Lblinfo.Text = "Fill in all fields and click Start to start the calculation."
        If CBcor.Checked = False Then LblMelding.Text = "No correction for the internal resistance of the motor used."
        ActiveForm.Text = "Airmass calculator " & Versie
        Label1.Text = "Calculation of intake air quantity"
        Label2.Text = "Cylinder contents"
        Label3.Text = "Engine speed"
        Label7.Text = "Rpm"
        Label4.Text = "Manifold pressure"
        Label8.Text = "mbar (absolute)"
        Label5.Text = "Intake air temperature"
        Label9.Text = "Degrees celsius"
        Label11.Text = "Number of cylinders"
        CBcor.Text = "Correction for the internal resistance of the engine application. "
        BtnWis.Text = "Clear input"
        BtnEinde.Text = "End"

    End Sub

    Sub Taal_DE()
        'instelling taal DE
        Lblinfo.Text = "Füllen Sie alle Felder aus und klicken Sie auf Start, um die Berechnung zu starten."
        If CBcor.Checked = False Then LblMelding.Text = "Keine Korrektur für den inneren Widerstand des Motors verwendet."
        ActiveForm.Text = "Luft Massenberechnung " & Versie
        Label1.Text = "Berechnung der angesaugten Luftmenge"
        Label2.Text = "Cylinder Inhalt"
        Label3.Text = "Motordrehzahl"
        Label7.Text = "Rev / min"
        Label4.Text = "Saugrohrdruck"
        Label8.Text = "mbar (absolut)"
        Label5.Text = "Ansauglufttemperatur"
        Label9.Text = "Grad Celsius"
        Label11.Text = "Anzahl der Zylinder"
        CBcor.Text = "Korrektur für den inneren Widerstand des Motors Anwendung. "
        BtnWis.Text = "Löschen von Daten"
        BtnEinde.Text = "Ende"

    End Sub

#End Region

    Private Sub BtnWis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnWis.Click
        '×××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××
        ' zet tekstvakken op 0 voor aanroep data invoer
        '×××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××
        TbInhoud.Text = "0"
        TbToerental.Text = "0"
        TbDruk.Text = "0"
        TbTemp.Text = "0"
        ' The cylinder count is reset to 4 rather than 0, because a count of 0 would make the
        ' per-stroke result infinite.
        TbAantalCil.Text = "4"
        ' Results stay hidden until the next Start makes them visible again.
        LblGram.Visible = False
        LblKilo.Visible = False
        LblGramSlag.Visible = False
        '×××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××
    End Sub

    Private Sub BtnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStart.Click
        '×××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××
        LblGram.Text = " "
        LblKilo.Text = " "
        LblGramSlag.Text = " "
        ' Clears every intermediate field before both calculations refill them from the text
        ' boxes.
        ' Text that is not a number makes the conversions throw; the message box then says why.
        Try
            wissendata()
            Berekening()
            Gram_per_Slag()
        Catch ex As Exception
            MsgBox("Berekening: " & Err.Description)
        End Try
        ' Returns focus to the first box, whose Enter handler selects its text so a new value
        ' replaces it.
        TbInhoud.Focus()
        '×××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××
    End Sub

    ''' <summary>
    ''' Works out the air mass flow from the text boxes and shows it in g/s and kg/h. Gram_per_Slag
    ''' repeats these same steps on its own, so a change to the formula must be made in both places
    ''' or the labels disagree.
    ''' </summary>
    Sub Berekening() ' nieuwe versie dd. 2008-10-02

        '×××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××
        ' eerste stap: Bepaal het luchtgewicht bij motortemperatuur
        ' tweede stap: Bered het luchtgewicht bij motortemperatuur en spruitstukdruk
        ' derde stap: Bereken de theoretische luchtmassstroom in gram/sec
        ' vierde stap: Bereken theoretische LMM stroom
        '×××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××

        ' eerste stap
        intLtemp = TbTemp.Text ' lees data in
        ' Scales the 0 °C density by 273 / (273 + T) in kelvin. Example: 30 °C gives 1.293 × 273 /
        ' 303 ≈ 1.165 g per litre.
        dbltLuchtgewicht_bij_motortemp = dbltLucht_bij_nul_graden * (273 / (273 + intLtemp))
        ' tweede stap
        dblDruk = TbDruk.Text
        If CBcor.Checked Then IntMotorCorrectie = 20
        If CBcor.Checked = False Then IntMotorCorrectie = 0
        ' With the correction on, pressure is lowered by IntMotorCorrectie percent, so 300 mbar
        ' becomes 240 mbar.
        dblDruk = dblDruk - (dblDruk / 100 * IntMotorCorrectie)
        ' Converts mbar to bar, so density is scaled against 1000 mbar. Example: 300 mbar gives
        ' 1.165 × 0.3 ≈ 0.349 g per litre.
        dblDruk = dblDruk / 1000
        dblLuchtgewichtMotortemp_bij_spruitstukdruk = dbltLuchtgewicht_bij_motortemp * dblDruk
        ' derde stap
        intToerental = TbToerental.Text ' lees data in
        intInhoud = TbInhoud.Text
        ' On a four-stroke engine each cylinder fills once per two revolutions, so the full
        ' displacement is drawn rpm / 2 times a minute.
        dblArbeidsslagen = intToerental / 2
        ' cc per minute × 60 / 1000 gives litres per hour. Example: 1895 × 417.5 × 60 / 1000 ≈
        ' 47,470 litres per hour.
        dblLMzonderCorrectie = ((intInhoud * dblArbeidsslagen * 60) / 1000) ' lm omrekenen naar liters per sec. zonder correctie
        ' vierde stap
        dblLMmetCorrectie = dblLMzonderCorrectie * dblLuchtgewichtMotortemp_bij_spruitstukdruk ' geen correctie op mader
        ' Converts hours to seconds: 16,590 / 3600 ≈ 4.61 g/s.
        dblLMmetCorrectiesec = dblLMmetCorrectie / (1 * 60 * 60)
        ' De correctie voor het spruitstuk (aanlegvlak) volume is in dit concept (nog) niet doorgerekend,
        ' Dit wordt in een latere versie toegepast wanneer meer bekend is over het motor type, en de ontwerpkeuzes
        ' die verschillende motorfabrikanten hebben gemaakt.

        LblGram.Text = dblLMmetCorrectiesec.ToString("N") & " gram/sec."

        ' Converts back to per hour and from grams to kilograms: 4.61 × 3600 / 1000 ≈ 16.59 kg/h.
        dblLMinKiloperUur = (dblLMmetCorrectiesec * 60 * 60) / 1000      '(kg/sec * sec/min * min/uur)/cc->liter = kg/uur

        If Taal = "nl-NL" Then
            LblKilo.Text = dblLMinKiloperUur.ToString("N") & " kg/uur"
        ElseIf Taal = "de-DE" Then
            LblKilo.Text = dblLMinKiloperUur.ToString("N") & " kg / Stunde"
        ElseIf Taal <> "nl-NL" Then
            LblKilo.Text = dblLMinKiloperUur.ToString("N") & " kg / hour"
        End If

        LblGram.Visible = True
        LblKilo.Visible = True
        LblGramSlag.Visible = True
    End Sub

    ''' <summary>
    ''' Reads the text boxes again and repeats the density and flow steps of Berekening instead of
    ''' reusing its fields. It then divides the flow down to a single intake stroke.
    ''' </summary>
    Sub Gram_per_Slag() 'Nieuwe Versie uiterlijk 2008-10-10 / Is gewijzigd
        '×××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××
        'Bereken het GramPerSlag per cilinder
        'OmwHz * LM per Seconde = Gram per seconde.
        '----------------------------------------------------------------------------------
        'gemiddelde luchtmassa per slag= luchtmassaverbruik per seconde /
        'hartoeren (arbeidsslagen per seconde) / aantal slagen per cilinder per cyclus
        '×××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××

        intLtemp = TbTemp.Text ' lees data in
        dbltLuchtgewicht_bij_motortemp = dbltLucht_bij_nul_graden * (273 / (273 + intLtemp))
        ' Bereken het luchtgewicht bij motortemperatuur en spruitstukdruk
        dblDruk = TbDruk.Text
        If CBcor.Checked Then IntMotorCorrectie = 20
        If CBcor.Checked = False Then IntMotorCorrectie = 0
        dblDruk = dblDruk - (dblDruk / 100 * IntMotorCorrectie)
        dblDruk = dblDruk / 1000
        dblLuchtgewichtMotortemp_bij_spruitstukdruk = dbltLuchtgewicht_bij_motortemp * dblDruk

        ' Bereken de theoretische luchtmassstroom in gram/sec
        intToerental = TbToerental.Text ' lees data in
        intInhoud = TbInhoud.Text
        dblArbeidsslagen = intToerental / 2
        dblLMzonderCorrectie = (intInhoud * dblArbeidsslagen * 60 / 1000) 'lm omrekenen naar liters per sec. zonder correctie
        ' Bereken theoretische LMM stroom
        dblLMmetCorrectie = dblLMzonderCorrectie * dblLuchtgewichtMotortemp_bij_spruitstukdruk ' nu met correctie op gewicht
        dblLMmetCorrectiesec = dblLMmetCorrectie / (60 * 60) ' per seconde
        AantalCil = TbAantalCil.Text
        ' OmwHz holds the revolutions per second as a Double: 835 rpm gives 13.92. At 0 rpm it is
        ' 0, and the division below then yields a NaN result.
        OmwHz = intToerental / 60.0

        ' Grams per second divided by revolutions per second gives grams per revolution. A
        ' four-stroke cylinder draws once every two revolutions, so AantalCil / 2 intake strokes
        ' share each revolution. Example: 4.61 / 13.92 / 2 ≈ 0.166 g per stroke. This is Double
        ' division, so a cylinder count of 0 gives an infinite result, not an exception.
        GramPerSlag = (dblLMmetCorrectiesec / OmwHz) / (AantalCil / 2) 'Volgens het antwoord wat ik kreeg

        If Taal = "nl-NL" Then
            LblGramSlag.Text = GramPerSlag.ToString("N") & " gram per slag"
        ElseIf Taal = "de-DE" Then
            LblGramSlag.Text = GramPerSlag.ToString("N") & " Gramm pro Hub"
        ElseIf Taal <> "nl-NL" Then
            LblGramSlag.Text = GramPerSlag.ToString("N") & " grams per stroke"
        End If
        '×××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××
    End Sub 'Bereken de hoeveelheid gram per cilinderslag.

    ''' <summary>
    ''' Toggling the correction reruns the calculation through BtnStart.PerformClick, so the figures
    ''' on screen always match the checkbox.
    ''' </summary>
    Private Sub CBcor_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBcor.CheckStateChanged
        '×××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××
        If CBcor.Checked = True Then
            LblMelding.ForeColor = Color.Red
            ' Each branch ends with Exit Sub, so only the first matching language applies. Here
            ' and in the unchecked block, the nl-NL and de-DE tests must stay before the catch-all
            ' Taal <> "nl-NL", which de-DE also matches.
            If Taal = "nl-NL" Then LblMelding.Text = "De uitkomsten bevatten een correctie voor de inwendige weerstand van de motor." : BtnStart.PerformClick() : Exit Sub
            If Taal = "de-DE" Then LblMelding.Text = "Die Ergebnisse beinhalten eine Korrektur um den inneren Widerstand des Motors." : BtnStart.PerformClick() : Exit Sub
            If Taal <> "nl-NL" Then LblMelding.Text = "The results include a correction for the internal resistance of the motor." : BtnStart.PerformClick() : Exit Sub
        End If

        If CBcor.Checked = False Then
            LblMelding.ForeColor = Color.Green
            If Taal = "nl-NL" Then LblMelding.Text = "Er word geen correctie voor de inwendige weerstand van de motor toegepast." : BtnStart.PerformClick() : Exit Sub
            If Taal = "de-DE" Then LblMelding.Text = "Keine Korrektur für den inneren Widerstand des Motors verwendet." : BtnStart.PerformClick() : Exit Sub
            If Taal <> "nl-NL" Then LblMelding.Text = "No correction for the internal resistance of the motor used." : BtnStart.PerformClick() : Exit Sub
        End If
        '×××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××
    End Sub

    Sub wissendata()
        '×××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××
        intInhoud = 0
        intToerental = 0
        dblDruk = 0
        intLtemp = 0
        dbltLuchtgewicht_bij_motortemp = 0
        dblLuchtgewichtMotortemp_bij_spruitstukdruk = 0
        dblArbeidsslagen = 0
        dblLMzonderCorrectie = 0
        dblLMmetCorrectie = 0
        dblLMmetCorrectiesec = 0
        dblLMinKiloperUur = 0

        GramPerSlag = 0
        AantalCil = 0
        OmwHz = 0
        GramPerSlag = 0
        '×××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××
    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        '×××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××
        ' open aanpassing
        '×××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××
        Dim Frmtemp As FrmAbout = New FrmAbout()
        Frmtemp.ShowDialog()
    End Sub

#Region " Event Handlers for Textbox Enter and KeyDown "

    ''' <summary>
    ''' Selecting all on entry lets a typed value replace the old one. The KeyDown handlers below
    ''' move focus on Enter in input order, ending at BtnStart.
    ''' </summary>
    Private Sub TbInhoud_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbInhoud.Enter
        '×××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××
        ' verplaatst de taakbalk naar de volgende eigenschap als er op de enter toets word gedrukt
        '×××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××
        TbInhoud.SelectAll()
        '×××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××
    End Sub

    Private Sub TbInhoud_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TbInhoud.KeyDown
        '×××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××
        If e.KeyCode = Keys.Enter Then TbToerental.Focus()
        '×××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××
    End Sub

    Private Sub TbToerental_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbToerental.Enter
        '×××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××
        ' verplaatst de taakbalk naar de volgende eigenschap als er op de enter toets word gedrukt
        '×××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××
        TbToerental.SelectAll()
        '×××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××
    End Sub

    Private Sub TbToerental_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TbToerental.KeyDown
        '×××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××
        If e.KeyCode = Keys.Enter Then TbDruk.Focus()
        '×××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××
    End Sub

    Private Sub TbDruk_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbDruk.Enter
        '×××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××
        ' verplaatst de taakbalk naar de volgende eigenschap als er op de enter toets word gedrukt
        '×××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××
        TbDruk.SelectAll()
        '×××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××
    End Sub

    Private Sub TbDruk_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TbDruk.KeyDown
        '×××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××
        If e.KeyCode = Keys.Enter Then TbTemp.Focus()
        '×××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××
    End Sub

    Private Sub TbTemp_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbTemp.Enter
        '×××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××
        ' verplaatst de taakbalk naar de volgende eigenschap als er op de enter toets word gedrukt
        '×××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××
        TbTemp.SelectAll()
        '×××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××
    End Sub

    Private Sub TbTemp_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TbTemp.KeyDown
        '×××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××
        If e.KeyCode = Keys.Enter Then TbAantalCil.Focus()
        '×××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××
    End Sub

    Private Sub TbAantalCil_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbAantalCil.Enter
        '×××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××
        ' verplaatst de taakbalk naar de volgende eigenschap als er op de enter toets word gedrukt
        '×××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××
        TbAantalCil.SelectAll()
        '×××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××
    End Sub

    Private Sub TbAantalCil_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TbAantalCil.KeyDown
        '×××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××
        If e.KeyCode = Keys.Enter Then BtnStart.Focus()
        '×××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××
    End Sub

#End Region

    Private Sub MnuHandleiding_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuHandleiding.Click
        Try
            ' Opens the manual with the shell's default handler. Any failure is shown in a message
            ' box instead of ending the program.
            Process.Start("http://www.mafcalc.example/mafcalc/manual.php")

        Catch ex As Exception

            MsgBox("Laden handleiding: " & Err.Description)

        End Try

    End Sub
End Class
