Imports System.Reflection

''' <summary>
''' Drives the program as a user does: it starts Main on a new database, opens screens from Main's
''' menu, clicks, and answers the message boxes the program shows.
''' </summary>
Module Program
    ''' <summary>The texts of the message boxes answered since the last Start.</summary>
    Public Messages As New List(Of String)
    Private answers As New Queue(Of DialogResult)
    Private answered As New HashSet(Of Form)
    ''' <summary>The file the next file dialog is given.</summary>
    Public FileToPick As String = ""
    Private WithEvents answerer As New Timer With {.Interval = 30}

    ''' <summary>Closes what is open, deletes the database and starts the program and Main as the program does.</summary>
    Function Start() As Main
        ' A program's folder ends in a separator, which the test host's folder lacks.
        If Not appPath.EndsWith(IO.Path.DirectorySeparatorChar) Then appPath &= IO.Path.DirectorySeparatorChar
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Close()
            f.Dispose()
        Next
        cn.Close()
        IO.File.Delete(IO.Path.Combine(appPath, "Database", "HOSPITAL08.mdb"))
        All_Doctors = ""
        Doctors_Ava.allEmp = ""
        frmOpen = False
        Messages.Clear()
        answers.Clear()
        answerer.Start()
        Assert.True(StartUp())
        Dim main As Main = Global.ClinicGate.My.MyProject.Forms.Main
        main.Show()
        Application.DoEvents()
        Return main
    End Function

    ''' <summary>Opens a screen from Main's menu and returns it.</summary>
    Function Open(Of T As Form)(ByVal item As ToolStripMenuItem) As T
        item.PerformClick()
        Application.DoEvents()
        Return Application.OpenForms.OfType(Of T)().Last()
    End Function

    ''' <summary>The next message boxes are answered with these buttons; any other gets OK.</summary>
    Sub Answer(ByVal ParamArray results() As DialogResult)
        For Each r In results
            answers.Enqueue(r)
        Next
    End Sub

    Private Sub answerer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles answerer.Tick
        ' A dialog shown again is answered again.
        answered.RemoveWhere(Function(f) Not f.Visible)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If f.GetType().Assembly Is GetType(Form).Assembly AndAlso f.GetType().Name <> "MessageBoxForm" AndAlso f.Visible AndAlso Not answered.Contains(f) Then
                ' A file dialog takes the file name typed into it, or the one the test set, on a real Enter key.
                answered.Add(f)
                Process.Start("sh", "-c ""sleep 0.5; " & If(FileToPick = "", "", "xdotool type --delay 1 '" & FileToPick & "'; ") & "xdotool key Return""")
                FileToPick = ""
            End If
            If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible Then
                Dim text = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                Messages.Add(CStr(If(text Is Nothing, f.Text, text.GetValue(f))))
                f.DialogResult = If(answers.Count > 0, answers.Dequeue(), DialogResult.OK)
            End If
        Next
    End Sub

    Function Descendants(ByVal parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(Descendants(c)))
    End Function

    ''' <summary>Clicks a control that has no PerformClick, such as a picture or a label.</summary>
    Sub ClickOn(ByVal control As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {EventArgs.Empty})
        Application.DoEvents()
    End Sub

    ''' <summary>Clicks a cell of a grid, as the mouse does.</summary>
    Sub ClickCell(ByVal grid As DataGridView, ByVal row As Integer, Optional ByVal column As Integer = 1)
        grid.CurrentCell = grid.Rows(row).Cells(Enumerable.Range(column, grid.ColumnCount - column).First(Function(c) grid.Columns(c).Visible))
        GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grid, {New DataGridViewCellEventArgs(column, row)})
        Application.DoEvents()
    End Sub

    ''' <summary>The texts a list shows.</summary>
    Function Names(ByVal list As ListControl) As String()
        Dim items As IEnumerable = If(TypeOf list Is ComboBox, CType(CType(list, ComboBox).Items, IEnumerable), CType(list, ListBox).Items)
        Return items.Cast(Of Object).Select(Function(i) i.ToString()).ToArray()
    End Function

    ''' <summary>Selects the item that shows text, as the user does.</summary>
    Function Pick(ByVal combo As ComboBox, ByVal text As String) As Integer
        combo.SelectedIndex = Array.IndexOf(Names(combo), text)
        Application.DoEvents()
        Return combo.SelectedIndex
    End Function

    ''' <summary>Runs a query on the program's database and returns its first column.</summary>
    Function Query(ByVal sql As String) As List(Of Object)
        Dim c As New OleDb.OleDbCommand With {.Connection = cn, .CommandText = sql}
        State()
        Dim r = c.ExecuteReader()
        Dim values As New List(Of Object)
        Do While r.Read()
            values.Add(r(0))
        Loop
        Return values
    End Function

    ''' <summary>The error a screen's ErrorProvider shows on a control.</summary>
    Function ErrorOn(ByVal screen As Form, ByVal control As Control) As String
        Dim provider = screen.GetType().GetField("_Err", BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.IgnoreCase).GetValue(screen)
        Return CType(provider, ErrorProvider).GetError(control)
    End Function
End Module

''' <summary>The screens share one database and one set of windows, so the tests run one at a time.</summary>
<CollectionDefinition("Program", DisableParallelization:=True)>
Public Class ProgramCollection
End Class
