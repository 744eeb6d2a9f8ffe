''' <summary>
''' Checks the two text boxes against a database query and opens Form1 when any row matches;
''' otherwise it shows an error message.
''' </summary>
Public Class Form2

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click


        OleDbDataAdapter1.SelectCommand.Parameters("anv").Value = TextBox1.Text
        OleDbDataAdapter1.SelectCommand.Parameters("lösen").Value = TextBox2.Text

        ' Clearing first stops rows from an earlier attempt from piling up in DataSet11.
        DataSet11.Clear()



        ' Fill returns the number of rows added, so any nonzero count counts as a match.
        If OleDbDataAdapter1.Fill(DataSet11) Then
            Dim frmEgen As New Form1
            frmEgen.Show()
            frmEgen = Nothing
            OleDbConnection1.Close()
        Else : MessageBox.Show("Felaktig användare eller lösen")
            OleDbConnection1.Close()

        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Close()
    End Sub
End Class
