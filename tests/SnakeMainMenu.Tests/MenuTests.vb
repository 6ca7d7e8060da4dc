Imports SnakeMainMenu

''' <summary>
''' Tests navigation through the main menu. Two tests start the whole program with RunProgram, which
''' runs each step on its own turn of the message loop and counts the steps that ran before the last
''' window closed. The other tests show a form directly and click its buttons, then check which
''' forms are visible or disposed.
''' </summary>
Public Class MenuTests
    Inherits FormTest

    <Fact>
    Public Sub StartShowsTheMainMenuAndRunsUntilTheLastWindowCloses()
        Dim menu As MainMenu = Nothing
        Dim ran = RunProgram(
            Sub()
                menu = Open(Of MainMenu)()
                ' Sorting by Top checks the button captions in their on-screen order, from top to
                ' bottom.
                Assert.Equal({"1 Player", "2 Player", "4 Player", "Help", "About", "Ende"},
                             menu.Controls.OfType(Of GreenButton.ButtonGreen)().OrderBy(Function(b) b.Top).Select(Function(b) b.Text))
                menu.cmdHelp.PerformClick()
            End Sub,
            Sub() Open(Of Help)().cmdZurueck.PerformClick(),
            Sub() Open(Of MainMenu)().Close())
        Assert.StartsWith("Snake - Hauptmenü", menu.Text)
        ' Three steps ran because closing the menu in the third step ended the program, so
        ' RunProgram's closing turn never ran.
        Assert.Equal(3, ran)
        Assert.Empty(Application.OpenForms)
    End Sub

    <Fact>
    Public Sub EndeClosesTheMenuAndEndsTheProgram()
        Dim ran = RunProgram(Sub() Open(Of MainMenu)().cmdEnde.PerformClick())
        ' A count of 1 shows that the Ende click by itself ended the message loop.
        Assert.Equal(1, ran)
        Assert.Empty(Application.OpenForms)
    End Sub

    <Fact>
    Public Sub AboutOpensOverTheMenuAndClosesOnAClick()
        Dim menu = Shown(Of MainMenu)()
        menu.cmdAbout.PerformClick()
        Dim about = Open(Of About)()
        Assert.True(about.Visible)
        Assert.True(menu.Visible)
        ' A click on the label leaves About open; only a click on the form itself closes it.
        ClickOn(about.Label1)
        Assert.False(about.IsDisposed)
        ClickOn(about)
        Assert.True(about.IsDisposed)
        Assert.False(menu.IsDisposed)
    End Sub

    <Fact>
    Public Sub HelpShowsItsTextTheControlsPictureAndGoesBack()
        Dim menu = Shown(Of MainMenu)()
        menu.cmdHelp.PerformClick()
        Dim help = Open(Of Help)()
        Assert.True(menu.IsDisposed)
        Assert.StartsWith("In dem Game Snake steuert man eine Schlange", help.lblBeschreibung.Text)
        help.ButtonGreen1.PerformClick()
        Dim controls = Open(Of Steuerung)()
        Assert.True(controls.Visible)
        ClickOn(controls.PictureBox1)
        Assert.True(controls.IsDisposed)
        help.cmdZurueck.PerformClick()
        Assert.True(help.IsDisposed)
        Assert.True(Open(Of MainMenu)().Visible)
    End Sub

    <Theory>
    <InlineData(GetType(Singleplayer), "ButtonGreen2")>
    <InlineData(GetType(DualPlayer), "cmdZurueck")>
    <InlineData(GetType(FourPlayer), "cmdZurueck")>
    Public Sub ZurueckOfEachSetupShowsAMainMenu(setup As Type, zurueck As String)
        ' The setup type comes from InlineData, so the form is created by reflection, and its back
        ' button is looked up by name because Singleplayer names it ButtonGreen2.
        Dim form = CType(Activator.CreateInstance(setup), Form)
        form.Show()
        CType(form.Controls(zurueck), Button).PerformClick()
        Assert.True(form.IsDisposed)
        Assert.True(Open(Of MainMenu)().Visible)
    End Sub
End Class
