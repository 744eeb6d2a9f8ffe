''' <summary>
''' Checks Form5 against Odal.mdb. The constructor seeds users 1 to 3 before the form is shown, and
''' each test first clicks Button1 to fill DataSet11.Användare. After TextBox1 is set to bo, Button3
''' must leave only that user. Button2 must save edits, deletions and additions, which the tests
''' read back from the file with Rows. User 4 is added as Anv, Lösen, ID because that is DataSet1's
''' column order. The last test changes user 1 in the file after loading, so saving must stop with a
''' message, leave the file's value and keep the local edit.
''' </summary>
Public Class AnvändareTests
    Inherits FormTest

    Private ReadOnly användare As Form5

    Public Sub New()
        Run("Odal", "INSERT INTO Användare (ID, Anv, Lösen) VALUES (1, ?, ?), (2, ?, ?), (3, ?, ?)", "anna", "anna1", "bo", "bo2", "cia", "xyz")
        användare = Shown(New Form5)
    End Sub

    <Fact>
    Public Sub HämtaListsEveryUser()
        användare.Button1.PerformClick()
        Assert.Equal({"anna|1", "bo|2", "cia|3"}, Listed(användare.DataSet11.Användare, "Anv", "ID"))
    End Sub

    <Fact>
    Public Sub SökListsTheUsersWhoseNameIsLikeTheText()
        användare.Button1.PerformClick()
        användare.TextBox1.Text = "bo"
        användare.Button3.PerformClick()
        Assert.Equal({"bo"}, Listed(användare.DataSet11.Användare, "Anv"))
    End Sub

    <Fact>
    Public Sub SparaWritesChangedAddedAndDeletedUsers()
        användare.Button1.PerformClick()
        Dim table As DataTable = användare.DataSet11.Användare
        table.Rows.Find(1)("Lösen") = "nytt"
        table.Rows.Find(2).Delete()
        table.Rows.Add("dan", "d4", 4)
        Assert.Equal("Databasen är uppdaterad", Click(användare.Button2))
        Assert.Equal({"1|anna|nytt", "3|cia|xyz", "4|dan|d4"}, Rows("Odal", "SELECT ID, Anv, Lösen FROM Användare ORDER BY ID"))
    End Sub

    <Fact>
    Public Sub SparaStopsAtAUserChangedSinceItWasLoadedAndKeepsItsEdit()
        användare.Button1.PerformClick()
        Run("Odal", "UPDATE Användare SET Lösen = ? WHERE ID = ?", "annat", 1)
        användare.DataSet11.Användare.Rows.Find(1)("Lösen") = "nytt"
        Assert.Equal("Sparandet avbröts: en post har ändrats av någon annan sedan den hämtades", Click(användare.Button2))
        Assert.Equal({"annat"}, Rows("Odal", "SELECT Lösen FROM Användare WHERE ID = 1"))
        Assert.Equal("nytt", användare.DataSet11.Användare.Rows.Find(1)("Lösen"))
    End Sub
End Class
