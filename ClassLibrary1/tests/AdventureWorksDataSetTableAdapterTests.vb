Imports Xunit

' Needs the seeded database that start.sh loads from AdventureWorks.sql.
Public Class AdventureWorksDataSetTableAdapterTests

    <Fact>
    Public Sub FillLoadsTheSeededRowsAndRefillReplacesThem()
        Dim dataSet As New AdventureWorksDataSet()
        Dim adapter As New AdventureWorksDataSetTableAdapters.AdventureWorksDataSetTableAdapter()
        adapter.ClearBeforeFill = True

        adapter.Fill(dataSet.AdventureWorksDataSetTable)
        ' The second fill clears the table first, so the table holds the 6 seeded rows and not 12.
        adapter.Fill(dataSet.AdventureWorksDataSetTable)

        Dim table As AdventureWorksDataSet.AdventureWorksDataSetTableDataTable = dataSet.AdventureWorksDataSetTable
        Assert.Equal(6, table.Count)
        ' Rows arrive in AddressID order, so index 0 is AddressID 1.
        Assert.Equal(1, table(0).AddressID)
        Assert.Equal("Suite 100", table(0).AddressLine2)
        Assert.Equal("Bothell", table(0).City)
        ' The fourth row's AddressLine2 is null in the database, so it is checked with
        ' IsAddressLine2Null rather than read through the typed property.
        Assert.True(table(3).IsAddressLine2Null())
        ' These columns are read through the untyped indexer; the name keeps its ampersand as
        ' stored.
        Assert.Equal("Road Bike & Co", table(1)("Name"))
        Assert.Equal(276, table(1)("SalesPersonID"))
        Assert.Equal(New DateTime(2026, 2, 20), table(1)("ModifiedDate"))
    End Sub

    <Fact>
    Public Sub FillWithoutClearBeforeFillAddsToTheRows()
        Dim dataSet As New AdventureWorksDataSet()
        Dim adapter As New AdventureWorksDataSetTableAdapters.AdventureWorksDataSetTableAdapter()
        adapter.ClearBeforeFill = False
        ' This in-memory row survives the fill because clearing is off, giving 1 + 6 seeded rows =
        ' 7.
        dataSet.AdventureWorksDataSetTable.AddAdventureWorksDataSetTableRow("Loaded before", "Everett")

        adapter.Fill(dataSet.AdventureWorksDataSetTable)

        Assert.Equal(7, dataSet.AdventureWorksDataSetTable.Count)
    End Sub
End Class
