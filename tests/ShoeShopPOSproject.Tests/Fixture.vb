Imports System.Data.SQLite
Imports System.IO

''' <summary>
''' Each test starts behind the trial screen on fresh copies of the two databases, made from the
''' schemas in a folder of its own that stands as the program's folder.
''' </summary>
Public MustInherit Class Fixture
    Implements IDisposable

    Protected ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "pos-test-" & Guid.NewGuid().ToString("N"))
    Protected ReadOnly Desktop As String = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
    Private ReadOnly Boxes As New Timer With {.Interval = 50}

    Protected Sub New()
        Dim here = Path.GetDirectoryName(GetType(Fixture).Assembly.Location)
        Directory.CreateDirectory(Path.Combine(Folder, "data"))
        For Each db In {"ShoeShop", "POS"}
            Using c As New SQLiteConnection("Data Source=" & Path.Combine(Folder, "data", If(db = "POS", "POS.db", "ShoeShop.mdb")))
                c.Open()
                Call New SQLiteCommand(File.ReadAllText(Path.Combine(here, db & ".sql")), c).ExecuteNonQuery()
            End Using
        Next
        Directory.CreateDirectory(Path.Combine(Folder, "Sample"))
        File.Copy(Path.Combine(here, "Sample", "1.xlsx"), Path.Combine(Folder, "Sample", "1.xlsx"))
        Directory.CreateDirectory(Desktop)
        AppPath = Folder
        OpenDatabases()
        ObjMain = New MDIMain
        AddHandler Boxes.Tick, AddressOf AnswerBoxes
        Boxes.Start()
    End Sub

    ''' <summary>The sheet a job exported to the Desktop: the newest file whose name starts so.</summary>
    Protected Function Exported(ByVal name As String) As Microsoft.Office.Interop.Excel.Workbook
        Dim file = New DirectoryInfo(Desktop).GetFiles(name & "*").OrderBy(Function(f) f.LastWriteTime).Last()
        Return New Microsoft.Office.Interop.Excel.Application().Workbooks.Open(file.FullName)
    End Function

    ''' <summary>Writes a sheet "Sheet1" whose first row is a header and the rest the given rows.</summary>
    Protected Function Sheet(ByVal name As String, ParamArray rows()() As Object) As String
        Dim book = New Microsoft.Office.Interop.Excel.Application().Workbooks.Add()
        Dim s = book.Worksheets("Sheet1")
        For r = 0 To rows.Length - 1
            For c = 0 To rows(r).Length - 1
                s.Range(ChrW(65 + c) & (r + 2)).Value = rows(r)(c)
            Next
        Next
        Dim file = Path.Combine(Folder, name & ".xls")
        book.SaveAs(file)
        Return file
    End Function

    ''' <summary>Calls a form's own event handler by name, as its control would.</summary>
    Protected Shared Sub Raise(ByVal form As Object, ByVal handler As String, Optional ByVal e As EventArgs = Nothing)
        form.GetType().GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form, {form, If(e, EventArgs.Empty)})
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

    ''' <summary>Runs a statement on the POS database.</summary>
    Protected Sub Pos(ByVal sql As String, ParamArray values() As Object)
        Dim cmd As New SQLiteCommand(sql, scon)
        For Each v In values
            cmd.Parameters.AddWithValue(Nothing, v)
        Next
        cmd.ExecuteNonQuery()
    End Sub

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

    ''' <summary>The titles of the boxes answered, in order; "unanswered: title" for one nobody answered.</summary>
    Protected ReadOnly Answered As New List(Of String)
    Private ReadOnly Answers As New Queue(Of Tuple(Of DialogResult, Action))
    Private ReadOnly Waited As New Dictionary(Of Form, Integer)

    ''' <summary>
    ''' Queues the answer to the next modal box (a message box or a file dialog): a timer on the UI
    ''' thread ticks inside the box's modal loop, runs the action, notes the title and closes it.
    ''' </summary>
    Protected Sub Answer(ByVal result As DialogResult, Optional ByVal action As Action = Nothing)
        Answers.Enqueue(Tuple.Create(result, action))
    End Sub

    ''' <summary>Answers each new modal box from the queue; one left waiting 3 s is closed and noted.</summary>
    Private Sub AnswerBoxes(ByVal sender As Object, ByVal e As EventArgs)
        For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal AndAlso x.DialogResult = DialogResult.None).ToList()
            If Answers.Count > 0 Then
                Dim a = Answers.Dequeue()
                If a.Item2 IsNot Nothing Then a.Item2.Invoke()
                Answered.Add(f.Text)
                f.DialogResult = a.Item1
            Else
                Waited(f) = If(Waited.ContainsKey(f), Waited(f), 0) + 1
                If Waited(f) > 60 Then
                    Answered.Add("unanswered: " & f.Text)
                    f.DialogResult = DialogResult.Cancel
                End If
            End If
        Next
    End Sub

    ''' <summary>Closes every window and both databases; a box that nobody answered fails the test.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ObjMain.Dispose()
        For Each f In Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
        Boxes.Stop()
        con.Close()
        scon.Close()
        SQLiteConnection.ClearAllPools()
        Assert.DoesNotContain(Answered, Function(a) a.StartsWith("unanswered"))
    End Sub
End Class
