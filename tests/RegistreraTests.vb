''' <summary>
''' Checks Form1 against FAST.mdb, where the constructor inserts flats 1101, 1102 and 1201, which
''' the tests expect as IDs 1 to 3. Button1 loads them. Button2 searches with TextBox1 as a pattern,
''' so 11% must match 1101 and 1102. The column name LGH-nr typed as text must match nothing, so the
''' text must be matched as a value and not taken as a column. Button3 saves: flat 3 is deleted, and
''' 1301 is added with no ID, leaving DataSet1's auto-increment to fill it. In the conflict test the
''' file's Gata changes while the local edit is to BRF, so the save's check must cover columns that
''' were not edited. Buttons 4 to 6 must open Form3 with a CrystalReport1 as its source, then Form4
''' and Form5.
''' </summary>
Public Class RegistreraTests
    Inherits FormTest

    Private ReadOnly registrera As Form1

    Public Sub New()
        For Each flat As String In New String() {"1101", "1102", "1201"}
            Run("FAST", "INSERT INTO FAST (BRF, [LGH-nr]) VALUES (?, ?)", "Odalen", flat)
        Next
        registrera = Shown(New Form1)
    End Sub

    <Fact>
    Public Sub HämtaListsEveryFlat()
        registrera.Button1.PerformClick()
        Assert.Equal({"1|1101", "2|1102", "3|1201"}, Listed(registrera.DataSet11.FAST, "ID", "LGH-nr"))
    End Sub

    <Fact>
    Public Sub SökListsOnlyTheFlatsLikeTheText()
        registrera.Button1.PerformClick()
        registrera.TextBox1.Text = "11%"
        registrera.Button2.PerformClick()
        Assert.Equal({"1101", "1102"}, Listed(registrera.DataSet11.FAST, "LGH-nr"))

        registrera.TextBox1.Text = "LGH-nr"
        registrera.Button2.PerformClick()
        Assert.Empty(registrera.DataSet11.FAST.Rows)
    End Sub

    ' The rows' empty cells are NULL, so their WHERE clauses match only through ? IS NULL.
    <Fact>
    Public Sub SparaWritesChangedAddedAndDeletedFlats()
        registrera.Button1.PerformClick()
        Dim fast As DataTable = registrera.DataSet11.FAST
        fast.Rows.Find(1)("Gata") = "Storgatan 1"
        fast.Rows.Find(3).Delete()
        fast.Rows.Add(Nothing, "Odalen", "1301")
        Assert.Equal("Databasen är uppdaterad", Click(registrera.Button3))
        Assert.Equal({"1101|Storgatan 1", "1102|", "1301|"}, Rows("FAST", "SELECT [LGH-nr], Gata FROM FAST ORDER BY [LGH-nr]"))
    End Sub

    <Fact>
    Public Sub SparaStopsAtAFlatChangedSinceItWasLoadedAndKeepsItsEdit()
        registrera.Button1.PerformClick()
        Run("FAST", "UPDATE FAST SET Gata = ? WHERE ID = ?", "Storgatan 9", 1)
        registrera.DataSet11.FAST.Rows.Find(1)("BRF") = "Ekbacken"
        Assert.Equal("Sparandet avbröts: en post har ändrats av någon annan sedan den hämtades", Click(registrera.Button3))
        Assert.Equal({"Odalen|Storgatan 9"}, Rows("FAST", "SELECT BRF, Gata FROM FAST WHERE ID = 1"))
        Assert.Equal("Ekbacken", registrera.DataSet11.FAST.Rows.Find(1)("BRF"))
    End Sub

    <Fact>
    Public Sub RapportShowsCrystalReport1()
        registrera.Button4.PerformClick()
        Assert.IsType(Of CrystalReport1)(Opened(Of Form3)().CrystalReportViewer1.ReportSource)
    End Sub

    <Fact>
    Public Sub BudgetårOpensItsWindow()
        registrera.Button5.PerformClick()
        Assert.Equal("Budgetår", Opened(Of Form4)().Text)
    End Sub

    <Fact>
    Public Sub AnvändareOpensItsWindow()
        registrera.Button6.PerformClick()
        Assert.Equal("Användare", Opened(Of Form5)().Text)
    End Sub
End Class
