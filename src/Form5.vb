Public Class Form5

    Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.OleDbDataAdapter1.Fill(DataSet11)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        OleDbDataAdapter2.SelectCommand.Parameters.Item("Anv").Value = TextBox1.Text
        ' The form has no password box, so any password matches.
        OleDbDataAdapter2.SelectCommand.Parameters.Item("lösen").Value = "%"
        ' Clear first, or Fill adds the matches to rows already shown.
        DataSet11.Clear()
        OleDbDataAdapter2.Fill(DataSet11)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' A row changed in the database since loading matches no WHERE clause, so the save stops there.
        Try
            Me.OleDbDataAdapter1.Update(DataSet11)
            MessageBox.Show("Databasen är uppdaterad")
        Catch ex As DBConcurrencyException
            MessageBox.Show("Sparandet avbröts: en post har ändrats av någon annan sedan den hämtades")
        End Try
    End Sub

End Class
