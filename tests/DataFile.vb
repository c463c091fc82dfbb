Imports myPNDBwm.myPNDBDataSetTableAdapters

''' <summary>
''' A fresh copy of the template data file in a folder of its own, named by myConStr as the program
''' names an opened file. Rows are written through the program's own table adapters.
''' </summary>
Public Class DataFile
    Implements IDisposable

    ''' <summary>
    ''' Each instance gets its own folder under the temp path, named with a GUID in "N" form (32 hex
    ''' digits, no dashes), so data files never collide between tests, and Dispose can remove the
    ''' folder whole.
    ''' </summary>
    Public ReadOnly Folder As String
    Public ReadOnly Path As String
    Public ReadOnly ConStr As String

    Public Sub New()
        Folder = IO.Path.Combine(IO.Path.GetTempPath(), "myPNDBtest" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(Folder)
        Path = IO.Path.Combine(Folder, "data.sdf")
        ' Copies the template that sits beside the test assembly; File.Copy refuses to overwrite,
        ' but the folder was just created, so Path is always new.
        IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "myPNDB.sdf"), Path)
        ' Built in the same "Data Source ='…';" form the program uses, which the connection's
        ' ConnectionString setter reads back through its "Data Source" key.
        ConStr = "Data Source ='" & Path & "';"
        ' These are shared module-level values, so each test resets them here; otherwise the file
        ' path, filter history or keyboard setting of one test would carry into the next.
        myConStr = ConStr
        myPubFilterHistory = ""
        myPubFilterHistoryEx = ""
        myPubSipAuto = False
    End Sub

    ''' <summary>Adds a record with the given ID, first title, memo and tag IDs ("10000000/...").</summary>
    Public Function AddRecord(ByVal id As Integer, ByVal title1 As String, Optional ByVal note1 As String = "", _
                              Optional ByVal tag1 As String = "", Optional ByVal dateTime1 As Date? = Nothing) As myPNDBDataSet.tblPNDBRow
        ' The row lives in a throwaway DataSet; Save inserts it because it is still in the Added
        ' state, and the returned row is not linked to the file afterwards.
        Dim ds As New myPNDBDataSet()
        Dim row As myPNDBDataSet.tblPNDBRow = ds.tblPNDB.NewtblPNDBRow()
        row.PNDBID = id
        row.Title1 = title1
        row.Note1 = note1
        row.Tag1 = tag1
        ' With no date given, DateTime1 stays DBNull rather than taking a default date.
        If dateTime1.HasValue Then row.DateTime1 = dateTime1.Value
        ds.tblPNDB.AddtblPNDBRow(row)
        Save(ds)
        Return row
    End Function

    Public Sub AddTag(ByVal id As String, ByVal sortKey As Integer, ByVal name As String)
        Dim adapter As New tblTagTableAdapter()
        ' The adapter's own connection string is replaced before any query, so every read and
        ' write goes to this copy.
        adapter.Connection.ConnectionString = ConStr
        adapter.Insert(id, sortKey, name)
    End Sub

    Public Sub Save(ByVal ds As myPNDBDataSet)
        Dim adapter As New tblPNDBTableAdapter()
        adapter.Connection.ConnectionString = ConStr
        adapter.Update(ds.tblPNDB)
    End Sub

    Public Function Records() As myPNDBDataSet.tblPNDBDataTable
        Dim adapter As New tblPNDBTableAdapter()
        adapter.Connection.ConnectionString = ConStr
        Return adapter.GetData()
    End Function

    Public Function Tags() As myPNDBDataSet.tblTagDataTable
        Dim adapter As New tblTagTableAdapter()
        adapter.Connection.ConnectionString = ConStr
        Return adapter.GetDataBySort()
    End Function

    Public Function Options() As myPNDBDataSet.tblOptionRow
        Dim adapter As New tblOptionTableAdapter()
        adapter.Connection.ConnectionString = ConStr
        ' Options live in the row with OptionID 1; FindByOptionID returns Nothing if that row is
        ' absent.
        Return adapter.GetData().FindByOptionID(1)
    End Function

    Public Sub SetOptions(ByVal change As Action(Of myPNDBDataSet.tblOptionRow))
        Dim adapter As New tblOptionTableAdapter()
        adapter.Connection.ConnectionString = ConStr
        Dim table As myPNDBDataSet.tblOptionDataTable = adapter.GetData()
        ' The change edits the row inside the fetched table, so Update writes back only what the
        ' action modified.
        change(table.FindByOptionID(1))
        adapter.Update(table)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Try
            ' Recursive delete; an IOException is swallowed so that Dispose never throws, though
            ' the folder may then be left behind.
            IO.Directory.Delete(Folder, True)
        Catch ex As IOException
        End Try
    End Sub
End Class
