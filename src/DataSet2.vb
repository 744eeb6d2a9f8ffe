''' <summary>
''' Declares a dataset class that adds nothing to System.Data.DataSet.
''' </summary>
Public Class DataSet2
    Inherits System.Data.DataSet
End Class
