''' <summary>
''' Holds program-wide public state in module-level variables that none of this code initializes, so
''' strings start as Nothing, numbers as zero and flags as False.
''' </summary>
Module Globals_Renamed

    Public srows As String
    Public scols As String
    Public gftp As Boolean
    Public gpcfile As Boolean
    Public gixf As Boolean
    Public sextent As String
    Public sfilename As String
    Public gbmbsize As String
    Public gbmbcheck As String
    Public gimage As String
    Public gcurrentfindlocation As Integer
    Public grecfilename As String
    Public grectype As String
    Public grecinprogress As Short
    Public goperation As Short

End Module
