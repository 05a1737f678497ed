''' <summary>
''' Holds public shared integer, Boolean and Double fields that any code in the project can read or
''' overwrite.
''' </summary>
Module Module1
    Public ent As Integer
    Public ent1 As Integer
    Public ent2 As Integer
    Public isFinish As Boolean
    Public length As Double
    Public area As Double
    Public volume As Double
    Public enttype As Int16


End Module
