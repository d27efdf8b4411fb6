Imports NorriVik.DataHelper

Public Class DataHelperTests

    ''' <summary>
    ''' Every row gets Count 1 and When 2026-04-01 12:00. Rows stay Added until a test calls
    ''' AcceptChanges, which is how each test picks the RowState it needs.
    ''' </summary>
    Private Shared Function NewTable(Name As String, ParamArray Names As String()) As DataTable
        Dim Table As New DataTable(Name)
        Table.Columns.Add("Name", GetType(String))
        Table.Columns.Add("Count", GetType(Integer))
        Table.Columns.Add("When", GetType(Date))
        For Each RowName As String In Names
            Table.Rows.Add(RowName, 1, New Date(2026, 4, 1, 12, 0, 0))
        Next
        Return Table
    End Function

    <Fact>
    Public Sub DisplayRowReadsADeletedRowFromItsOriginalValues()
        Dim Table = NewTable("T", "alpha")
        Table.AcceptChanges()
        Table.Rows(0).Delete()

        Assert.Equal("[RowState=Deleted] --- Original values displayed for deleted record ---" & Environment.NewLine &
                     "Name=alpha" & Environment.NewLine & "Count=1" & Environment.NewLine &
                     "When=2026-04-01 12:00:00.000" & Environment.NewLine,
                     DisplayRow(Table, Table.Rows(0)))
    End Sub

    <Fact>
    Public Sub DisplayRowShowsTheOriginalOfEachChangedValueOfAModifiedRow()
        Dim Table = NewTable("T", "alpha")
        Table.Rows(0)("When") = DBNull.Value
        Table.AcceptChanges()
        Dim Row = Table.Rows(0)
        Row("Name") = "beta"
        Row("Count") = DBNull.Value
        Row("When") = New Date(2026, 5, 1)
        Row.RowError = "bad count"

        Assert.Equal("[RowState=Modified]" & Environment.NewLine & "[RowError=bad count]" & Environment.NewLine &
                     "Name=beta, Original=alpha" & Environment.NewLine & "Count=<DBNull>, Original=1" & Environment.NewLine &
                     "When=2026-05-01 00:00:00.000, Original=<DBNull>" & Environment.NewLine,
                     DisplayRow(Table, Row))
    End Sub

    <Fact>
    Public Sub ChangeAndRowDisplaysStopAfterFourRowsUnlessAllAreAsked()
        Dim First = NewTable("First", "a", "b", "c")
        Dim Second = NewTable("Second", "d", "e", "f")
        Dim Data As New DataSet
        Data.Tables.Add(First)
        Data.Tables.Add(Second)
        ' Each displayed row begins with one RowState tag, so splitting on it gives one more piece
        ' than there are rows.
        Dim Rows = Function(Text As String) Text.Split("[RowState=").Length - 1

        Dim Changes As String = DisplayDatasetChanges(Data)
        Assert.Equal(4, Rows(Changes))
        Assert.Contains("--- 3 Changes to Table Second ---", Changes)
        Assert.Equal(6, Rows(DisplayDatasetChanges(Data, True)))
        Second.Rows.Add("g", 2, Date.Today)
        Second.Rows.Add("h", 2, Date.Today)
        Assert.Equal(4, Rows(DisplayDataTableChanges(Second)))
        Assert.Equal(5, Rows(DisplayDataTableChanges(Second, True)))
        Assert.Equal(4, Rows(DisplayTableRows(Second, False)))
        Assert.Equal(8, Rows(DisplayDatasetRows(Data)))
        Data.AcceptChanges()
        Assert.Equal("There are no changes pending for dataset.", DisplayDatasetChanges(Data))
    End Sub

    <Fact>
    Public Sub CopyDataTableSkipsDeletedRows()
        Dim Source = NewTable("Source", "a", "b", "c")
        Source.AcceptChanges()
        Source.Rows(1).Delete()
        Dim Dest = NewTable("Dest", "z")

        CopyDataTable(Source, Dest)

        Assert.Equal({"z", "a", "c"}, Dest.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Name"))))
        Assert.Equal(DataRowState.Added, Dest.Rows(2).RowState)
    End Sub

    <Fact>
    Public Sub AdjustTimeValuesShiftsDatesAndLeavesAnUnchangedRowUnchanged()
        Dim Table = NewTable("T", "a")
        Table.AcceptChanges()
        Table.Rows.Add("b", 2, New Date(2026, 4, 2))

        AdjustTimeValues(TimeSpan.FromHours(5), Table)

        Assert.Equal(New Date(2026, 4, 1, 7, 0, 0), Table.Rows(0)("When"))
        Assert.Equal(DataRowState.Unchanged, Table.Rows(0).RowState)
        Assert.Equal(New Date(2026, 4, 1, 19, 0, 0), Table.Rows(1)("When"))
        Assert.Equal(DataRowState.Added, Table.Rows(1).RowState)
    End Sub

    <Fact>
    Public Sub FindAdjustTimeMeasuresAShiftedZeroDate()
        Dim Shifted = NewTable("Shifted", "a", "b")
        Shifted.Rows(0)("When") = DBDateZero
        Shifted.Rows(1)("When") = DBDateZero.AddHours(-5)
        Dim Data As New DataSet
        Data.Tables.Add(NewTable("Plain", "c"))
        Data.Tables.Add(Shifted)

        Assert.Equal(TimeSpan.FromHours(-5), FindAdjustTime(Data))
        Assert.Equal(TimeSpan.Zero, FindAdjustTime(Data.Tables("Plain")))
        AdjustTimeValues(FindAdjustTime(Shifted), Shifted)
        Assert.Equal(DBDateZero, Shifted.Rows(1)("When"))
    End Sub

    <Fact>
    Public Sub ForceAllUTCTimesMakesEveryDateUnspecifiedKeepingItsClock()
        Dim Table = NewTable("T", "a")
        Table.Rows(0)("When") = New Date(2026, 4, 1, 12, 0, 0, DateTimeKind.Utc)
        Table.AcceptChanges()
        Dim Data As New DataSet
        Data.Tables.Add(Table)

        ForceAllUTCTimes(Data)

        Dim Value = CDate(Table.Rows(0)("When"))
        Assert.Equal(DateTimeKind.Unspecified, Value.Kind)
        Assert.Equal(New Date(2026, 4, 1, 12, 0, 0), Value)
        Assert.Equal(DataRowState.Unchanged, Table.Rows(0).RowState)
    End Sub
End Class
