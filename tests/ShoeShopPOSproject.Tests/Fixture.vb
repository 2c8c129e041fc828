Imports System.Data.SQLite
Imports System.IO

''' <summary>
''' Each test starts behind the trial screen on fresh copies of the two databases, made from the
''' schemas in a folder of its own that stands as the program's folder.
''' </summary>
Public MustInherit Class Fixture
    Implements IDisposable

    Protected ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "pos-test-" & Guid.NewGuid().ToString("N"))

    Protected Sub New()
        Dim here = Path.GetDirectoryName(GetType(Fixture).Assembly.Location)
        Directory.CreateDirectory(Path.Combine(Folder, "data"))
        For Each db In {"ShoeShop", "POS"}
            Using c As New SQLiteConnection("Data Source=" & Path.Combine(Folder, "data", If(db = "POS", "POS.db", "ShoeShop.mdb")))
                c.Open()
                Call New SQLiteCommand(File.ReadAllText(Path.Combine(here, db & ".sql")), c).ExecuteNonQuery()
            End Using
        Next
        AppPath = Folder
        OpenDatabases()
        ObjMain = New MDIMain
    End Sub

    ''' <summary>Runs a statement on the shop database, "?" taking the values in order.</summary>
    Protected Sub Shop(ByVal sql As String, ParamArray values() As Object)
        Using c As New SQLiteConnection("Data Source=" & Path.Combine(Folder, "data", "ShoeShop.mdb"))
            c.Open()
            Dim cmd As New SQLiteCommand(sql, c)
            For Each v In values
                cmd.Parameters.AddWithValue(Nothing, v)
            Next
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>The rows of a query on the shop database, each row's values joined by "|".</summary>
    Protected Function ShopRows(ByVal sql As String) As List(Of String)
        Using c As New SQLiteConnection("Data Source=" & Path.Combine(Folder, "data", "ShoeShop.mdb"))
            c.Open()
            Return Rows(New SQLiteCommand(sql, c))
        End Using
    End Function

    ''' <summary>The rows of a query on the POS database, each row's values joined by "|".</summary>
    Protected Function PosRows(ByVal sql As String) As List(Of String)
        Return Rows(New SQLiteCommand(sql, scon))
    End Function

    Private Shared Function Rows(ByVal c As SQLiteCommand) As List(Of String)
        Dim list As New List(Of String)
        Using r = c.ExecuteReader()
            While r.Read()
                list.Add(String.Join("|", Enumerable.Range(0, r.FieldCount).Select(Function(i) Convert.ToString(r(i), Globalization.CultureInfo.InvariantCulture))))
            End While
        End Using
        Return list
    End Function

    ''' <summary>The titles of the message boxes that Answer closed, in order.</summary>
    Protected ReadOnly Answered As New List(Of String)

    ''' <summary>
    ''' Answers the next message box with the given button: a timer on the UI thread ticks inside
    ''' the box's modal loop, notes its title and closes it.
    ''' </summary>
    Protected Sub Answer(ByVal result As DialogResult)
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   If f.Modal Then
                                       t.Stop()
                                       Answered.Add(f.Text)
                                       f.DialogResult = result
                                       Return
                                   End If
                               Next
                           End Sub
        t.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f In Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
        con.Close()
        scon.Close()
        SQLiteConnection.ClearAllPools()
    End Sub
End Class
