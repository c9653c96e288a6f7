Imports VeldaBex.My.MyProject

''' <summary>
''' What the program does, through its own forms as it joins them. Each test
''' starts on a new database beside the program, VeldaBex.db, and reads it back through a fresh
''' FHdesignTableAdapter.
''' </summary>
Public Class JobTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test starts without VeldaBex.db; the
    ''' adapter's constructor then makes a new file and runs FHdesign.sql on it.
    ''' </summary>
    Public Sub New()
        IO.File.Delete(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "VeldaBex.db"))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The forms are copied to a list first because closing one removes it from OpenForms;
        ' closed default instances are disposed, so the next Forms access gives a new form.
        For Each Open As Form In Application.OpenForms.Cast(Of Form).ToList()
            Open.Close()
        Next
    End Sub

    ''' <summary>
    ''' A new DS and adapter read the database itself, not the table a form holds in memory.
    ''' </summary>
    Private Function Stored() As DataTable
        Dim Data As New DS
        Call New DSTableAdapters.FHdesignTableAdapter().Fill(Data.FHdesign)
        Return Data.FHdesign
    End Function

    Private Sub Store(ByVal ParamArray Headings() As String)
        Dim Data As New DS
        For Each Heading As String In Headings
            ' Keys run 1, 2, ... in argument order, with the detail and type a Save stores by
            ' default; the rows are added, so Update inserts them.
            Data.FHdesign.Rows.Add(Data.FHdesign.Rows.Count + 1, Heading, "-- NA --", 2)
        Next
        Call New DSTableAdapters.FHdesignTableAdapter().Update(Data.FHdesign)
    End Sub

    ''' <summary>Opens the list and clicks New on it.</summary>
    Private Function OpenNew() As LABTestHeading
        Forms.labdisplay.Show()
        Forms.labdisplay.NewToolStripButton.PerformClick()
        Return Forms.LABTestHeading
    End Function

    ''' <summary>Clicks the button and answers the message boxes it raises; returns what they said.</summary>
    Private Function Click(ByVal Button As Button) As List(Of String)
        Dim Said As New List(Of String)
        ' A message box is modal, so PerformClick returns only once it closes; the timer still
        ' ticks on the UI thread inside the box's own message loop, reads each box's private
        ' msgbox_text and closes it. A click that raises no box returns an empty list.
        Dim Answer As New Timer With {.Interval = 100}
        AddHandler Answer.Tick, Sub()
                                    For Each Box As Form In Application.OpenForms.Cast(Of Form).Where(Function(F) F.GetType().Name = "MessageBoxForm").ToList()
                                        Said.Add(Box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Box))
                                        Box.Close()
                                    Next
                                End Sub
        Answer.Start()
        Button.PerformClick()
        Answer.Dispose()
        Return Said
    End Function

    <Fact>
    Public Sub Start_SplashOpensTheList_AndClosingTheListClosesIt()
        Dim Splash As SplashScreen = Forms.SplashScreen
        Splash.Show()
        Dim Until As Date = Now.AddSeconds(10)
        ' The splash's own timer swaps the forms, so messages are pumped until the list shows or
        ' ten seconds pass.
        Do Until Forms.labdisplay.Visible OrElse Now > Until
            Application.DoEvents()
        Loop
        Assert.True(Forms.labdisplay.Visible)
        Assert.False(Splash.Visible)
        Forms.labdisplay.Close()
        ' Closing the list fires the handler the splash added, which closes the splash; a form
        ' shown modelessly is disposed when closed.
        Assert.True(Splash.IsDisposed)
    End Sub

    <Fact>
    Public Sub List_ShowsStoredHeads_AndDisablesModifyDeleteAndGridWithNone()
        Forms.labdisplay.Show()
        Assert.False(Forms.labdisplay.ModifyToolStripButton.Enabled)
        Assert.False(Forms.labdisplay.DeleteToolStripButton.Enabled)
        Assert.False(Forms.labdisplay.DataGridView1.Enabled)
        Forms.labdisplay.Close()

        Store("Haematology", "Serology")
        Forms.labdisplay.Show()
        Assert.True(Forms.labdisplay.ModifyToolStripButton.Enabled)
        Assert.Equal(2, Forms.labdisplay.DataGridView1.Rows.Count)
        ' Item(0, 1) is column 0 of the second row, the key 2 that Store gave Serology.
        Assert.Equal(2, Forms.labdisplay.DataGridView1.Item(0, 1).Value)
        Assert.Equal("Serology", Forms.labdisplay.DataGridView1.Item(1, 1).Value)
    End Sub

    <Fact>
    Public Sub Add_StoresTheHead_AndShowsTheNextCode()
        Dim Heading As LABTestHeading = OpenNew()
        Assert.Equal("01", Heading.LID.Text)
        Heading.THeading.Text = "Haematology"

        Assert.Equal({"Record Successfully saved"}, Click(Heading.Save))

        Dim Row As DataRow = Stored().Rows.Cast(Of DataRow).Single()
        Assert.Equal({1, "Haematology", "-- NA --", 2}, Row.ItemArray)
        ' The form stays open after a save, shows the next code and empties the heading, while the
        ' list gains the row and enables Modify.
        Assert.Equal("02", Heading.LID.Text)
        Assert.Equal("", Heading.THeading.Text)
        Assert.Equal(1, Forms.labdisplay.DataGridView1.Rows.Count)
        Assert.True(Forms.labdisplay.ModifyToolStripButton.Enabled)

        ' Delete with no row clicked takes the head just added; its code is then shown again and stored as the key.
        Forms.labdisplay.DeleteToolStripButton.PerformClick()
        Heading.Cancel.PerformClick()
        Heading = OpenNew()
        Heading.THeading.Text = "Serology"
        Click(Heading.Save)
        Assert.Equal(1, Stored().Rows(0)(0))
    End Sub

    <Fact>
    Public Sub Save_ThatTheDatabaseRefuses_ShowsOnlyItsError_AndKeepsTheEntry()
        ' Another user of the database takes code 01 meanwhile
        Dim Heading As LABTestHeading = OpenNew()
        ' Store runs after the form showed 01, so the saved head collides with Serology's key 1;
        ' exactly one message is expected, and neither the form nor the list's table changes.
        Store("Serology")
        Heading.THeading.Text = "Haematology"
        Assert.Equal(1, Click(Heading.Save).Count)
        Assert.Equal("01", Heading.LID.Text)
        Assert.Equal("Haematology", Heading.THeading.Text)
        Assert.Empty(Forms.labdisplay.DS.FHdesign.Rows)

        ' An update of a head that another user deleted meanwhile
        Heading.Cancel.PerformClick()
        Forms.labdisplay.Close()
        Forms.labdisplay.Show()
        Forms.labdisplay.ModifyToolStripButton.PerformClick()
        Dim Elsewhere As DataTable = Stored()
        ' A separate table and adapter delete the row from the database, so the form's update
        ' finds no stored row to change.
        Elsewhere.Rows(0).Delete()
        Call New DSTableAdapters.FHdesignTableAdapter().Update(Elsewhere)
        Heading = Forms.LABTestHeading
        Heading.THeading.Text = "Blood"
        Assert.Equal(1, Click(Heading.Save).Count)
        Assert.False(Heading.IsDisposed)
        Assert.Equal("Serology", Forms.labdisplay.DS.FHdesign.Rows(0)(1))
    End Sub

    <Fact>
    Public Sub Change_StoresTheNewText_AndTheNextNewOpensInNewMode()
        Store("Haematology")
        Forms.labdisplay.Show()
        Forms.labdisplay.ModifyToolStripButton.PerformClick()
        Dim Heading As LABTestHeading = Forms.LABTestHeading
        Assert.Equal("Update", Heading.Save.Text)
        ' In change mode the code shows as the bare key "1", not the two-digit form a new head
        ' gets.
        Assert.Equal("1", Heading.LID.Text)
        Assert.Equal("Haematology", Heading.THeading.Text)
        Heading.THeading.Text = "Serology"
        Heading.Detail.Text = "Blood serum"

        Assert.Equal({"Record Updated"}, Click(Heading.Save))

        Assert.Equal({1, "Serology", "Blood serum", 2}, Stored().Rows(0).ItemArray)
        ' A successful update closes the form; the next New therefore opens a new instance, in new
        ' mode, with the code after key 1.
        Assert.True(Heading.IsDisposed)
        Forms.labdisplay.NewToolStripButton.PerformClick()
        Assert.NotEqual("Update", Forms.LABTestHeading.Save.Text)
        Assert.Equal("02", Forms.LABTestHeading.LID.Text)
    End Sub

    <Fact>
    Public Sub Delete_RemovesTheSelectedHeadFromListAndDatabase()
        Store("Haematology", "Serology")
        Forms.labdisplay.Show()
        ' Setting the current cell to the second row moves the binding's current position there,
        ' so Delete takes Serology.
        Forms.labdisplay.DataGridView1.CurrentCell = Forms.labdisplay.DataGridView1.Item(0, 1)
        Forms.labdisplay.DeleteToolStripButton.PerformClick()
        Assert.Equal({"Haematology"}, Stored().Rows.Cast(Of DataRow).Select(Function(R) R(1)))
        Assert.Equal(1, Forms.labdisplay.DataGridView1.Rows.Count)

        ' With Serology gone the current row is Haematology; deleting it empties the table, so
        ' EnableRows turns Delete off.
        Forms.labdisplay.DeleteToolStripButton.PerformClick()
        Assert.Empty(Stored().Rows)
        Assert.False(Forms.labdisplay.DeleteToolStripButton.Enabled)
    End Sub

    <Fact>
    Public Sub BusinessDetails_AreSharedByEveryInstance_AndConvertedAsTheirCommentsSay()
        ' Setter writes and a separate Reader reads. 2.5 reading back as 2 matches Visual Basic's
        ' rounding of halves to even, and 3000000000 is above the Integer maximum of 2147483647.
        Dim Setter As New BusInfo With {.BusZip = 2.5, .BusCity = "41", .StartDate = "2026-12-15", .FinStartDate = 2026}
        Dim Reader As New BusInfo
        Assert.Equal(2, Reader.BusZip)
        Assert.Equal(41, Reader.BusCity)
        Assert.Equal(#12/15/2026#, Reader.StartDate)
        Assert.Equal("2026", Reader.FinStartDate)
        Assert.Throws(Of InvalidCastException)(Sub() Setter.BusMail = "none")
        Assert.Throws(Of InvalidCastException)(Sub() Setter.BusPAN = DBNull.Value)
        Assert.Throws(Of OverflowException)(Sub() Setter.BusWeb = 3000000000L)
    End Sub

    <Fact>
    Public Sub Save_WithEmptyTestType_AsksForIt_AndStoresNothing()
        Assert.Equal({"Please Fill Test Type !!!"}, Click(OpenNew().Save))
        Assert.Empty(Stored().Rows)
    End Sub

    <Fact>
    Public Sub GenerateID_GivesOneOnAnEmptyTable_ElseTheHighestPlusOneInTwoDigits()
        Dim Data As New DS
        ' On an empty table Max gives DBNull, taken as 0, so the result is 0 + 1 formatted as 01.
        Assert.Equal("01", Data.GenerateID("FHdesign", "FHHeadID"))
        Data.FHdesign.Rows.Add(7, "Haematology")
        Data.FHdesign.Rows.Add(3, "Serology")
        ' Max over 7 and 3 is 7, so the code is 8, padded to 08; row order does not matter.
        Assert.Equal("08", Data.GenerateID("FHdesign", "FHHeadID"))
    End Sub

    <Fact>
    Public Sub Details_PlaceholderClearsOnFocus_AndComesBackWhenLeftEmpty()
        Dim Heading As LABTestHeading = OpenNew()
        ' Focus takes effect because OpenNew showed the form; leaving the details box empty puts
        ' the placeholder back.
        Heading.Detail.Focus()
        Assert.Equal("", Heading.Detail.Text)
        Heading.THeading.Focus()
        Assert.Equal("-- NA --", Heading.Detail.Text)
    End Sub
End Class
