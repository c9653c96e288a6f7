''' <summary>
''' The lab's DataSet. FHdesign holds the lab test heads: FHHeadID (the auto-numbered key, shown
''' as the group code), FHHeading (the test type), FHDetail (its details) and FHType.
''' </summary>
Public Class DS
    Inherits DataSet

    Public ReadOnly FHdesign As DataTable = Tables.Add("FHdesign")

    Public Sub New()
        With FHdesign.Columns
            FHdesign.PrimaryKey = New DataColumn() {.Add("FHHeadID", GetType(Integer))}
            .Add("FHHeading", GetType(String))
            .Add("FHDetail", GetType(String))
            .Add("FHType", GetType(Integer))
        End With
        FHdesign.Columns(0).AutoIncrement = True
        FHdesign.Columns(0).AutoIncrementSeed = 1
    End Sub

    ''' <summary>
    ''' The next code of a numeric column in two digits: "01" when the table has no rows, else its
    ''' highest value plus one.
    ''' </summary>
    Public Function GenerateID(ByVal Table As String, ByVal Column As String) As String
        Dim Highest As Object = Tables(Table).Compute("Max(" & Column & ")", Nothing)
        If IsDBNull(Highest) Then Highest = 0
        Return Format(Highest + 1, "00")
    End Function

End Class
