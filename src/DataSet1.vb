''' <summary>
''' Builds the dataset in code. The constructor creates the tables FAST and Användare, and the two
''' properties only look them up by name, so they rely on those exact names. Both tables get a
''' primary key on ID, which lets callers use Rows.Find. Användare's ID is added last and is not
''' auto-incremented, so a caller must supply it, and a row added by position takes Anv, Lösen, then
''' ID.
''' </summary>
Public Class DataSet1
    Inherits System.Data.DataSet

    Public Sub New()
        MyBase.New()

        'Table FAST holds the flats: ID numbered like an AutoNumber, then the columns the adapters map.
        Dim fast As DataTable = Tables.Add("FAST")
        Dim id As DataColumn = fast.Columns.Add("ID", GetType(Integer))
        id.AutoIncrement = True
        fast.PrimaryKey = New DataColumn() {id}
        For Each name As String In New String() {"BRF", "LGH-nr", "Gata", "Port-nr", "Våning", "Vind-nr", "Källare-nr", "Cykel-nr", "Brevlåda-nr", "Nyckel-nr", "Soprum-nr", "Ute-utr", "Redskap", "Styrelse", "Telefon", "E-post"}
            fast.Columns.Add(name, GetType(String))
        Next

        'Table Användare holds the users of Odal.mdb.
        Dim användare As DataTable = Tables.Add("Användare")
        användare.Columns.Add("Anv", GetType(String))
        användare.Columns.Add("Lösen", GetType(String))
        användare.PrimaryKey = New DataColumn() {användare.Columns.Add("ID", GetType(Integer))}
    End Sub

    Public ReadOnly Property FAST() As DataTable
        Get
            Return Tables("FAST")
        End Get
    End Property

    Public ReadOnly Property Användare() As DataTable
        Get
            Return Tables("Användare")
        End Get
    End Property
End Class
