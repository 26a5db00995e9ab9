Option Explicit On


''' <summary>
''' Declares no members. Inside LANNOREL, DataSet names this empty class.
''' </summary>
Class DataSet
    End Class
