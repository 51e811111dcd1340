Imports System.IO
Imports System.Reflection

''' <summary>
''' Opens the program's connection as its start does. Under the test host, Application.StartupPath,
''' where the program keeps ladger.accdb and ladger.sql, is the host's folder: the database starts
''' there afresh and is removed at the end.
''' </summary>
Public Class AppFixture
    Implements IDisposable

    Public Sub New()
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ladger.sql"), Path.Combine(Application.StartupPath, "ladger.sql"), True)
        File.Delete(Path.Combine(Application.StartupPath, "ladger.accdb"))
        Program.opencon()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        File.Delete(Path.Combine(Application.StartupPath, "ladger.accdb"))
        File.Delete(Path.Combine(Application.StartupPath, "ladger.sql"))
    End Sub
End Class

<CollectionDefinition("app")>
Public Class AppCollection
    Implements ICollectionFixture(Of AppFixture)
End Class

Public Module App
    ''' <summary>Runs SQL on the program's own connection, with values bound to its ? markers.</summary>
    Public Sub sql(ByVal text As String, ByVal ParamArray values() As Object)
        Dim cmd As New OleDbCommand(text, con)
        For Each value As Object In values
            cmd.Parameters.AddWithValue("?", value)
        Next
        cmd.ExecuteNonQuery()
    End Sub

    ''' <summary>The rows of a query, each as its first n cells joined by |, dates as dd/MMM/yyyy.</summary>
    Public Function rows(ByVal text As String, ByVal n As Integer) As List(Of String)
        Dim result As New List(Of String)
        Dim dr As OleDbDataReader = New OleDbCommand(text, con).ExecuteReader()
        Do While dr.Read()
            Dim cells As New List(Of String)
            For i As Integer = 0 To n - 1
                cells.Add(If(TypeOf dr(i) Is Date, Format(dr(i), "dd/MMM/yyyy"), dr(i).ToString()))
            Next
            result.Add(String.Join("|", cells))
        Loop
        Return result
    End Function

    ''' <summary>The rows of a grid, each as its cells joined by |.</summary>
    Public Function gridrows(ByVal grid As DataGridView) As List(Of String)
        Dim result As New List(Of String)
        For Each row As DataGridViewRow In grid.Rows
            result.Add(String.Join("|", row.Cells.Cast(Of DataGridViewCell)().Select(Function(c) c.Value & "")))
        Next
        Return result
    End Function

    ''' <summary>Empties the tables and adds the parties, with customer_id 1, 2, ... in the order given.</summary>
    Public Sub parties(ByVal ParamArray names() As String)
        sql("delete from ladger")
        sql("delete from consolidate")
        sql("delete from customer_master")
        For i As Integer = 0 To names.Length - 1
            sql("insert into customer_master(customer_id,customer_name) values(?,?)", i + 1, names(i))
        Next
    End Sub

    ''' <summary>A ladger row; billdate as yyyy-MM-dd, the form the stand-in stores dates in.</summary>
    Public Sub entry(ByVal accountid As Integer, ByVal billdate As String, ByVal narration As String, ByVal damount As Double, ByVal camount As Double)
        sql("insert into ladger(accountid,narration,damount,camount,billdate,todaydate) values(?,?,?,?,?,?)", accountid, narration, damount, camount, billdate, billdate)
    End Sub

    ''' <summary>
    ''' Acme (1): no consolidate row, 100 debit and 40 credit in May. Zeta (2): consolidate date
    ''' 01/Jun/2026, 300 credit before it, then entries in June and July.
    ''' </summary>
    Public Sub twoparties()
        parties("Acme", "Zeta")
        entry(1, "2026-05-10", "b1", 100, 0)
        entry(1, "2026-05-20", "r1", 0, 40)
        entry(2, "2026-05-10", "r2", 0, 500)
        entry(2, "2026-05-20", "b2", 200, 0)
        entry(2, "2026-06-05", "b3", 100, 0)
        entry(2, "2026-06-10", "r3", 0, 50)
        entry(2, "2026-07-01", "b4", 30, 0)
        sql("insert into consolidate(accountid,cdate) values(?,?)", 2, "2026-06-01")
    End Sub

    ''' <summary>
    ''' Shows the main window, clicks one of its buttons and returns the form that opened. The messages
    ''' shown meanwhile are answered and go to said; without said, there must be none.
    ''' </summary>
    Public Function open(Of T As Form)(ByVal button As Func(Of Main_Window, Button), Optional ByVal said As List(Of String) = Nothing) As T
        Dim main As New Main_Window
        main.Show()
        Dim shown As List(Of String) = answer(DialogResult.OK, Sub() button(main).PerformClick())
        If said Is Nothing Then Assert.Empty(shown) Else said.AddRange(shown)
        Application.DoEvents()
        Return Application.OpenForms.OfType(Of T)().Last()
    End Function

    ''' <summary>Closes every form the test left open.</summary>
    Public Sub closeall()
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' Runs the action, answering each message box it shows with reply, and returns the messages.
    ''' The text is read from Mono's own message box form.
    ''' </summary>
    Public Function answer(ByVal reply As DialogResult, ByVal action As Action) As List(Of String)
        Dim said As New List(Of String)
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                   If f.GetType().Name = "MessageBoxForm" Then
                                       said.Add(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
                                       f.DialogResult = reply
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            action()
        Finally
            t.Dispose()
        End Try
        Return said
    End Function

    ''' <summary>A key pressed in a control: its KeyDown (or KeyUp) event, as the keyboard raises it.</summary>
    Public Sub key(ByVal ctl As Control, ByVal k As Keys, Optional ByVal up As Boolean = False)
        GetType(Control).GetMethod(If(up, "OnKeyUp", "OnKeyDown"), BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(ctl, New Object() {New KeyEventArgs(k)})
    End Sub
End Module
