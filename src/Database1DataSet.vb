''' <summary>
''' The data set Form1 declares (with its binding source); no code reads from it.
''' </summary>
Public Class Database1DataSet
    Inherits System.Data.DataSet
End Class
