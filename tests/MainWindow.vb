Imports System.Text

''' <summary>
''' The program as README starts it: its folder holds the template myPNDB.sdf and a myPNDB.ini
''' naming a copy of it (the data file, Db), the current folder is another, and the main window is
''' the default instance frmGrid, as My.Application makes it.
''' </summary>
Public Class MainWindow
    Implements IDisposable

    Public ReadOnly Db As New DataFile()
    Public ReadOnly Main As frmGrid
    ''' <summary>The settings file, beside the program.</summary>
    Public Shared ReadOnly Ini As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "myPNDB.ini")

    Public Sub New(Optional ByVal openOption As Integer = 0, Optional ByVal dataFile As String = Nothing)
        IO.File.WriteAllText(Ini, _
            "ConnectionString|Data Source ='" & If(dataFile, Db.Path) & "';" & vbCrLf & "DataFileName|data" & vbCrLf & _
            "OpenOption|" & openOption & vbCrLf & "RegiKey|" & vbCrLf & "FontList|" & vbCrLf & "SipAuto|No" & vbCrLf, _
            Encoding.GetEncoding("Shift-JIS"))
        Environment.CurrentDirectory = Db.Folder
        ' Mono's file dialogs start in the desktop folder, which a fresh machine may lack.
        Environment.SetEnvironmentVariable("XDG_DESKTOP_DIR", IO.Directory.CreateDirectory(IO.Path.Combine(Db.Folder, "Desktop")).FullName)
        myConStr = Nothing
        myPubOpenOption = 0
        myPubRegiKey = Nothing
        myPubFontList = ""
        Main = myPNDBwm.My.MyProject.Forms.frmGrid
    End Sub

    ''' <summary>Shows the main window; its Load reads myPNDB.ini.</summary>
    Public Sub Start(ByVal ParamArray steps() As Action(Of Form))
        Run(Sub() Main.Show(), steps)
    End Sub

    ''' <summary>Clicks a menu item of the main window; the dialogs it opens go to the steps.</summary>
    Public Sub Click(ByVal item As MenuItem, ByVal ParamArray steps() As Action(Of Form))
        Run(Sub() item.PerformClick(), steps)
    End Sub

    ''' <summary>The IDs of the listed records, in list order.</summary>
    Public Function Listed() As Integer()
        Return Main.TblPNDBBindingSource.Cast(Of DataRowView)().Select(Function(r) CInt(r("PNDBID"))).ToArray()
    End Function

    ''' <summary>Puts the list's cursor on the record with this ID.</summary>
    Public Sub Choose(ByVal id As Integer)
        Main.TblPNDBBindingSource.Position = Main.TblPNDBBindingSource.Find("PNDBID", id)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Environment.CurrentDirectory = IO.Path.GetTempPath()
        Main.Dispose()
        Db.Dispose()
    End Sub
End Class
