''' <summary>
''' Shows the program's title in the window caption and its title with version in a label when the
''' form loads, and closes the form when the OK button is clicked.
''' </summary>
Public Class FrmAbout

#Region "| Initialize Form |"

    Public Sub New()
        MyBase.New()

        'Required for Windows Form Designer support
        InitializeComponent()

    End Sub

#End Region

    Private Sub FrmAbout_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '×××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××
        ' naam en versie van het programma
        '×××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××
        Me.Text = My.Application.Info.Title
        ' The label joins the title and the full Version.ToString(), major.minor.build.revision,
        ' separated by a single space.
        LblProgramma.Text = My.Application.Info.Title & " " & My.Application.Info.Version.ToString()
        '×××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××××
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.Close()

    End Sub
End Class
