Imports System.Reflection
Imports System.Runtime.InteropServices
Imports Mono.Data.Sqlite

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Base of every test: a fresh database made from the schema with MDIMain1 pointed at it, message boxes
''' answered (and their texts kept) from a timer, and every form closed afterwards.
''' </summary>
Public MustInherit Class UiTest
    Implements IDisposable

    Protected ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "jasmine-" & Guid.NewGuid().ToString("N"))
    Protected ReadOnly Messages As New List(Of String)
    Protected Answer As DialogResult = DialogResult.OK
    Private ReadOnly closer As New Timer With {.Interval = 100}

    ''' <summary>The program's default form instances (LoginForm1, MDIMain1, ...).</summary>
    Friend Shared ReadOnly Property Forms As Global.JASMINE.My.MyProject.MyForms
        Get
            Return Global.JASMINE.My.MyProject.Forms
        End Get
    End Property

    Protected Sub New()
        Directory.CreateDirectory(Folder)
        MDIMain1.strconnection = "Data Source=" & Path.Combine(Folder, "jasmine.db")
        MDIMain1.strconnection1 = MDIMain1.strconnection
        MDIMain1.UpdateUrl = "http://127.0.0.1:9/newestversion.txt"
        Exec(File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "schema.sql")))
        AddHandler closer.Tick, AddressOf AnswerMessageBoxes
        closer.Start()
    End Sub

    Private Sub AnswerMessageBoxes(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible Then
                Messages.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                f.DialogResult = Answer
            End If
        Next
    End Sub

    Protected Function Rows(ByVal sql As String) As DataTable
        Using cn As New SqliteConnection(MDIMain1.strconnection), cmd As New SqliteCommand(sql, cn)
            Dim table As New DataTable()
            Call New SqliteDataAdapter(cmd).Fill(table)
            Return table
        End Using
    End Function

    Protected Sub Exec(ByVal sql As String)
        Using cn As New SqliteConnection(MDIMain1.strconnection), cmd As New SqliteCommand(sql, cn)
            cn.Open()
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>Raises an event as the user's action does, through the control's own On... method.</summary>
    Protected Shared Sub Raise(ByVal c As Control, ByVal onEvent As String, ByVal e As EventArgs)
        c.GetType().GetMethod(onEvent, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(c, {e})
    End Sub

    Protected Shared Sub Click(ByVal c As Control)
        Raise(c, "OnClick", EventArgs.Empty)
    End Sub

    Protected Shared Sub ClickLink(ByVal link As LinkLabel)
        Raise(link, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(link.Links(0)))
    End Sub

    ''' <summary>Types a digit, Backspace, a letter and a sign: only the first two get through.</summary>
    Protected Shared Sub AssertTakesDigitsOnly(ByVal box As TextBox)
        For Each key As Char In "5" & Chr(8) & "a-"
            Dim e As New KeyPressEventArgs(key)
            Raise(box, "OnKeyPress", e)
            Assert.Equal(Not Char.IsDigit(key) AndAlso key <> Chr(8), e.Handled)
        Next
    End Sub

    ''' <summary>The newest JasminLogs row: IDCorp, IDUser, LogCommand.</summary>
    Protected Function LastLog() As String
        Dim r As DataRow = Rows("SELECT IDCorp, IDUser, LogCommand FROM JasminLogs ORDER BY IDTBAUTO DESC LIMIT 1").Rows(0)
        Return r(0) & "|" & r(1) & "|" & r(2)
    End Function

    <DllImport("libc")>
    Private Shared Function readlink(ByVal path As String, ByVal buffer() As Byte, ByVal size As IntPtr) As IntPtr
    End Function

    ''' <summary>How many of this process's file handles are open on the test's database: a connection left open keeps one.</summary>
    Protected Function OpenDatabaseFiles() As Integer
        Dim target(4095) As Byte
        Return Directory.GetFileSystemEntries("/proc/self/fd").Count(
            Function(fd) Text.Encoding.UTF8.GetString(target, 0, Math.Max(0, readlink(fd, target, New IntPtr(target.Length)).ToInt32())) = Path.Combine(Folder, "jasmine.db"))
    End Function

    Protected Shared Sub ClickRow(ByVal grid As DataGridView, ByVal index As Integer)
        grid.CurrentCell = grid.Rows(index).Cells(grid.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.Visible).Index)
        Click(grid)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        closer.Dispose()
        For Each p As PropertyInfo In Forms.GetType().GetProperties()
            If GetType(Form).IsAssignableFrom(p.PropertyType) Then p.SetValue(Forms, Nothing)
        Next
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
        Directory.Delete(Folder, True)
    End Sub
End Class
