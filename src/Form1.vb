' A single shared dataset, DataSet11, is filled in one of two ways: Button1 loads through
' OleDbDataAdapter2, while Button2 loads rows matching the text box through OleDbDataAdapter1.
' Button3 writes the dataset's edits back through OleDbDataAdapter2, whichever adapter loaded the
' rows. Three other buttons each open a separate form.
Imports System.Data.OleDb
Public Class Form1

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' No Clear runs first, so fetched rows join those DataSet11 already holds.
        OleDbDataAdapter2.Fill(DataSet11)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' The select command needs a parameter with exactly this name, or the collection's indexer
        ' throws.
        OleDbDataAdapter1.SelectCommand.Parameters("LGH-nr").Value = TextBox1.Text
        ' Emptying the dataset first leaves only the rows that match the entered value.
        DataSet11.Clear()
        OleDbDataAdapter1.Fill(DataSet11)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Rows are matched on all their original values; one changed in the database since loading
        ' stops the save there, and its edits stay in the grid.
        Try
            OleDbDataAdapter2.Update(DataSet11)
            MessageBox.Show("Databasen är uppdaterad")
        Catch ex As DBConcurrencyException
            MessageBox.Show("Sparandet avbröts: en post har ändrats av någon annan sedan den hämtades")
        End Try
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim frm As New Form3
        frm.Show()
        frm = Nothing
        ' Fill and Update open a closed connection themselves, so closing it here does not stop
        ' later loads or saves.
        OleDbConnection1.Close()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim frm As New Form4
        frm.Show()
        frm = Nothing
        OleDbConnection1.Close()
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim frm As New Form5
        frm.Show()
        frm = Nothing
        OleDbConnection1.Close()
    End Sub

    Private Sub OleDbDataAdapter2_RowUpdated(ByVal sender As Object, ByVal e As System.Data.OleDb.OleDbRowUpdatedEventArgs) Handles OleDbDataAdapter2.RowUpdated

    End Sub
End Class
