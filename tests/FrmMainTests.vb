''' <summary>
''' Drives the real FrmMain through its own controls, as a user would. Runs under Xvfb with a window
''' manager, which FrmMain_Activated needs to set the window's texts.
''' </summary>
Public Class FrmMainTests
    Implements IDisposable

    Private ReadOnly Frm As FrmMain

    Public Sub New()
        Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.InvariantCulture
        Frm = New FrmMain()
        Frm.Show()
        Pomp(Function() Ctl("Lblinfo").Text <> "")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Frm.Dispose()
    End Sub

    Private Function Ctl(ByVal Naam As String) As Control
        Return Frm.Controls(Naam)
    End Function

    ''' <summary>
    ''' Pumps events until Klaar holds, for ten seconds at most.
    ''' </summary>
    Private Shared Sub Pomp(ByVal Klaar As Func(Of Boolean))
        Dim Tot As Date = Now.AddSeconds(10)
        Do Until Klaar() OrElse Now > Tot
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>
    ''' Runs Open, which shows a modal window, and hands that window to Sluit from a Timer. A window
    ''' that Sluit leaves open is closed on the next tick, and the test fails instead of hanging.
    ''' </summary>
    Private Function Dialoog(ByVal Open As Action, ByVal Sluit As Action(Of Form)) As Form
        Dim Gevonden As Form = Nothing
        Dim BleefOpen As Boolean = False
        Dim Klok As New Timer With {.Interval = 200}
        AddHandler Klok.Tick, Sub()
                                  If Gevonden IsNot Nothing Then
                                      BleefOpen = True
                                      Gevonden.Close()
                                      Return
                                  End If
                                  For Each Venster As Form In Application.OpenForms
                                      If Venster IsNot Frm AndAlso Venster.Visible Then
                                          Gevonden = Venster
                                          Sluit(Venster)
                                          Exit For
                                      End If
                                  Next
                              End Sub
        Klok.Start()
        Open()
        Klok.Dispose()
        Assert.False(BleefOpen, "the window stayed open")
        Return Gevonden
    End Function

    ''' <summary>
    ''' A message box draws its text itself, so it is read from the form's own fields.
    ''' </summary>
    Private Shared Function Teksten(ByVal Melding As Form) As IEnumerable(Of String)
        Return From Veld In Melding.GetType().GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
               Select TryCast(Veld.GetValue(Melding), String)
    End Function

    Private Sub Invoer(ByVal Inhoud As String, ByVal Toerental As String, ByVal Druk As String, ByVal Temp As String, ByVal AantalCil As String)
        Ctl("TbInhoud").Text = Inhoud
        Ctl("TbToerental").Text = Toerental
        Ctl("TbDruk").Text = Druk
        Ctl("TbTemp").Text = Temp
        Ctl("TbAantalCil").Text = AantalCil
        CType(Ctl("BtnStart"), Button).PerformClick()
    End Sub

    Private Sub Uitkomsten(ByVal Gram As String, ByVal Kilo As String, ByVal GramSlag As String)
        Assert.Equal(Gram & " gram/sec.", Ctl("LblGram").Text)
        Assert.Equal(Kilo & " kg/uur", Ctl("LblKilo").Text)
        Assert.Equal(GramSlag & " gram per slag", Ctl("LblGramSlag").Text)
    End Sub

    <Fact>
    Public Sub Start_ShowsTheDutchTexts()
        Assert.StartsWith("Maf-Calc ", Frm.Text)
        Assert.EndsWith("(v 05.2012)", Frm.Text)
        Assert.Equal("Berekening voor aangezogen luchthoeveelheid", Ctl("Label1").Text)
        Assert.Equal("Vul alle velden in en klik op start om de berekening te starten.", Ctl("Lblinfo").Text)
        Assert.Equal("Wissen gegevens", Ctl("BtnWis").Text)
        Assert.Equal("Einde", Ctl("BtnEinde").Text)
    End Sub

    <Fact>
    Public Sub Start_ShowsTheThreeResults()
        Assert.False(Ctl("LblGram").Visible)
        CType(Ctl("BtnStart"), Button).PerformClick()
        Uitkomsten("4.61", "16.59", "0.17")
        Assert.True(Ctl("LblGram").Visible AndAlso Ctl("LblKilo").Visible AndAlso Ctl("LblGramSlag").Visible)
        ' 1.293 × 273 / 293 × 0.5 g per litre × 1600 cc × 45 × 60 / 1000 per hour = 0.72 g/s and 2.60 kg/h;
        ' 90 rpm is 1.5 rev/s: 0.7228 / 1.5 / (6 / 2) = 0.16 g per stroke.
        Invoer("1600", "90", "500", "20", "6")
        Uitkomsten("0.72", "2.60", "0.16")
        ' An empty box is not a number: a message box says why, and the program goes on.
        Dim Melding As Form = Dialoog(Sub() Invoer("1600", "", "500", "20", "6"), Sub(Venster) Venster.Close())
        Assert.Contains("Berekening: Conversion from string """" to type 'Integer' is not valid.", Teksten(Melding))
        Assert.False(Frm.IsDisposed)
    End Sub

    <Fact>
    Public Sub Correctie_LowersThePressureByAFifthUntilUnchecked()
        Dim Correctie As CheckBox = CType(Ctl("CBcor"), CheckBox)
        ' A click sets CheckState; under Mono, setting Checked does not raise CheckStateChanged.
        Correctie.CheckState = CheckState.Checked
        Assert.Equal(Color.Red, Ctl("LblMelding").ForeColor)
        Assert.Equal("De uitkomsten bevatten een correctie voor de inwendige weerstand van de motor.", Ctl("LblMelding").Text)
        Uitkomsten("3.69", "13.27", "0.13")
        Correctie.CheckState = CheckState.Unchecked
        Assert.Equal(Color.Green, Ctl("LblMelding").ForeColor)
        Assert.Equal("Er word geen correctie voor de inwendige weerstand van de motor toegepast.", Ctl("LblMelding").Text)
        Uitkomsten("4.61", "16.59", "0.17")
    End Sub

    <Fact>
    Public Sub Wissen_ResetsTheInputsAndHidesTheResults()
        CType(Ctl("BtnStart"), Button).PerformClick()
        CType(Ctl("BtnWis"), Button).PerformClick()
        For Each Naam As String In {"TbInhoud", "TbToerental", "TbDruk", "TbTemp"}
            Assert.Equal("0", Ctl(Naam).Text)
        Next
        Assert.Equal("4", Ctl("TbAantalCil").Text)
        Assert.False(Ctl("LblGram").Visible OrElse Ctl("LblKilo").Visible OrElse Ctl("LblGramSlag").Visible)
    End Sub

    <Fact>
    Public Sub Enter_MovesToTheNextInputAndThenToStart()
        Ctl("TbInhoud").Focus()
        For Each Volgende As String In {"TbToerental", "TbDruk", "TbTemp", "TbAantalCil", "BtnStart"}
            SendKeys.SendWait("{ENTER}")
            Pomp(Function() Ctl(Volgende).Focused)
            Assert.True(Ctl(Volgende).Focused, Volgende)
        Next
    End Sub

    <Fact>
    Public Sub Einde_ClosesTheWindow()
        CType(Ctl("BtnEinde"), Button).PerformClick()
        Assert.True(Frm.IsDisposed)
    End Sub

    <Fact>
    Public Sub Download_OpensFrmAboutAndItsButtonClosesIt()
        Dim Over As Form = Dialoog(Sub() Frm.Menu.MenuItems(1).PerformClick(),
                                   Sub(Venster) CType(Venster.Controls("BtnOK"), Button).PerformClick())
        Assert.IsType(Of FrmAbout)(Over)
        Assert.Equal("LMMtool " & GetType(FrmMain).Assembly.GetName().Version.ToString(), Over.Controls("LblProgramma").Text)
    End Sub

    <Fact>
    Public Sub Handleiding_ShowsWhyTheManualDidNotOpen()
        Dim Melding As Form = Dialoog(Sub() Frm.Menu.MenuItems(0).PerformClick(), Sub(Venster) Venster.Close())
        Assert.NotNull(Melding)
        Assert.Contains("Laden handleiding: Cannot find the specified file", Teksten(Melding))
    End Sub

End Class
