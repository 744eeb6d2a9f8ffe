''' <summary>
''' Checks Form2 against the Anv table of FAST.mdb. A wrong password must give an error message and
''' open no Form1. The right one must open Form1, titled Registrera, with no message, and Button2
''' must dispose the window.
''' </summary>
Public Class LoginTests
    Inherits FormTest

    <Fact>
    Public Sub LoginOpensRegistreraOnlyForTheRightPassword()
        Run("FAST", "INSERT INTO Anv (Anv, Lösen) VALUES (?, ?)", "anna", "hemlig")
        Dim login As Form2 = Shown(New Form2)
        login.TextBox1.Text = "anna"
        login.TextBox2.Text = "fel"
        Assert.Equal("Felaktig användare eller lösen", Click(login.Button1))
        Assert.Empty(Application.OpenForms.OfType(Of Form1)())

        login.TextBox2.Text = "hemlig"
        Assert.Null(Click(login.Button1))
        Assert.Equal("Registrera", Opened(Of Form1)().Text)
    End Sub

    <Fact>
    Public Sub AvbrytClosesTheWindow()
        Dim login As Form2 = Shown(New Form2)
        login.Button2.PerformClick()
        Assert.True(login.IsDisposed)
    End Sub
End Class
