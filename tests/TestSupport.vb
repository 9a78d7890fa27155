Imports System.Reflection
Imports SyreRen

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

<CollectionDefinition("Program")>
Public Class ProgramCollection
End Class

''' <summary>Drives the program as a user would: its login, clicks, keys and message boxes.</summary>
Public Module TestSupport
    Public Const AdminID As String = "admin"
    Public Const AdminPassword As String = "admin"
    Private loggedIn As Boolean

    ''' <summary>Logs in as the seeded administrator through FrmLogin, as the program starts, unless the main window is open.</summary>
    Public Sub LogIn()
        If loggedIn AndAlso SyreRen.My.MyProject.Forms.APMAIN.Visible Then Return
        ' The program runs from the repository root, where TblImage's db/blank.png lies.
        Dim root As New IO.DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        Do Until IO.File.Exists(IO.Path.Combine(root.FullName, "db/blank.png"))
            root = root.Parent
        Loop
        Environment.CurrentDirectory = root.FullName
        Dim f = SyreRen.My.MyProject.Forms.FrmLogin
        f.Show()
        f.txtUserID.Text = AdminID
        Key(f.txtUserID, Keys.Enter)
        f.txtPassword.Text = AdminPassword
        Click(f.Button1)
        loggedIn = (MUserID = AdminID)
        Assert.True(loggedIn, "the seeded administrator could not log in")
    End Sub

    ''' <summary>Runs action; each message box shown meanwhile is answered with result and its text kept.</summary>
    Public Function Answer(result As DialogResult, action As Action) As List(Of String)
        Dim texts As New List(Of String)
        Dim t As New Timer With {.Interval = 30}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible Then
                                       texts.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                                       f.DialogResult = result
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            action()
        Finally
            t.Stop()
            t.Dispose()
        End Try
        Return texts
    End Function

    ''' <summary>Runs act once, as soon as the modal form f is on screen.</summary>
    Public Sub WhenShown(f As Form, act As Action)
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               If Not f.Visible Then Return
                               t.Stop()
                               act()
                           End Sub
        t.Start()
    End Sub

    ''' <summary>Raises the Click of a control or a menu/tool item.</summary>
    Public Sub Click(item As Object)
        If TypeOf item Is ToolStripItem Then
            DirectCast(item, ToolStripItem).PerformClick()
        Else
            GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(item, {EventArgs.Empty})
        End If
        Application.DoEvents()
    End Sub

    ''' <summary>Raises KeyDown, KeyPress (for Enter) and KeyUp on a control.</summary>
    Public Sub Key(ctl As Control, k As Keys)
        Dim flags = BindingFlags.NonPublic Or BindingFlags.Instance
        GetType(Control).GetMethod("OnKeyDown", flags).Invoke(ctl, {New KeyEventArgs(k)})
        If k = Keys.Enter Then GetType(Control).GetMethod("OnKeyPress", flags).Invoke(ctl, {New KeyPressEventArgs(ChrW(13))})
        GetType(Control).GetMethod("OnKeyUp", flags).Invoke(ctl, {New KeyEventArgs(k)})
        Application.DoEvents()
    End Sub

    ''' <summary>The message boxes the last Print answered.</summary>
    Public Said As List(Of String)

    ''' <summary>Clicks a print button, answering its message boxes; returns the preview it opened in the main window, or Nothing.</summary>
    Public Function Print(btn As Control) As FrmPreview
        Dim before = SyreRen.My.MyProject.Forms.APMAIN.MdiChildren
        Said = Answer(DialogResult.OK, Sub() Click(btn))
        Return SyreRen.My.MyProject.Forms.APMAIN.MdiChildren.Except(before).OfType(Of FrmPreview).SingleOrDefault()
    End Function

    ''' <summary>The rows the preview's report holds (the viewer shows them in its grid).</summary>
    Public Function Rows(p As FrmPreview) As System.Data.DataTable
        Return CType(CType(p.CryViewer1.Controls(0), DataGridView).DataSource, System.Data.DataTable)
    End Function

    ''' <summary>First value of the first row, read through the program's connection (Nothing when no row).</summary>
    Public Function Scalar(sql As String) As Object
        Dim rs As New ADODB.Recordset
        LoadData(sql, rs)
        If rs.RecordCount = 0 Then Return Nothing
        Return rs.Fields(0).Value
    End Function

    Public Sub Exec(sql As String)
        CNN.Execute(sql)
    End Sub
End Module
