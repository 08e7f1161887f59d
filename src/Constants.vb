''' <summary>
''' Shared numbering of the material tables and the filter tables.
''' </summary>
Public Class Constants

    ''' <summary>
    ''' The values are the positions of the material tables in Dataset1.
    ''' </summary>
    Public Enum Files
        Foils = 0
        RCCs = 1
        PrePregs = 2
        Cores = 3
        SolderMasks = 4
        IdentInks = 5
        PeelableMasks = 6
        Coverlays = 7
    End Enum

    ''' <summary>
    ''' The values are the positions of the two tables in FilterResults.thisDataSet.
    ''' </summary>
    Public Enum TABLES
        Local = 0
        Internal = 1
    End Enum

End Class
