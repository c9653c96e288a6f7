''' <summary>
''' The lab's DataSet. FHdesign holds the lab test heads: FHHeadID (the key, the group code that
''' LABTestHeading shows), FHHeading (the test type), FHDetail (its details) and FHType.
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
