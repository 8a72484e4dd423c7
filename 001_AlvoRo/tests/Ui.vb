Imports System.Data.SqlClient
Imports System.IO
Imports System.Reflection
Imports System.Threading

''' <summary>
''' Runs the program's forms on one thread of their own, as My.Application would, and answers the
''' dialogs that the code opens (InputBox, MessageBox, ENLNameRequest) from a queue of answers.
''' </summary>
Public Module Ui

    ''' <summary>
    ''' Created on the UI thread by the first Run call and shared by every later test; its handle is
    ''' what Invoke marshals onto.
    ''' </summary>
    Private Host As Control
    ''' <summary>
    ''' Filled by Answer and drained by AnswerDialog, one entry per dialog; both use SyncLock on the
    ''' queue itself.
    ''' </summary>
    Private ReadOnly Answers As New Queue(Of String)
    ''' <summary>
    ''' The title of each modal form AnswerDialog has answered since the last Answer call.
    ''' </summary>
    Public ReadOnly Property DialogsSeen As New List(Of String)
    Public Const Connection As String = "data source=127.0.0.1;initial catalog=DRASARIO;password=<password>;user id=DrasarioProgram"

    Public Sub Run(ByVal action As Action)
        ' Only the first call starts the STA background thread with its own message loop. The
        ' ready event holds the caller until Host has a handle, without which Invoke would fail.
        If Host Is Nothing Then
            Dim ready As New ManualResetEvent(False)
            Dim t As New Thread(Sub()
                                    Host = New Control
                                    Dim handle = Host.Handle ' Invoke needs the handle
                                    ' The timer ticks every 100 ms in any message loop on this
                                    ' thread, including a modal dialog's nested one. That is how
                                    ' AnswerDialog reaches a dialog while the action that opened
                                    ' it is still blocked.
                                    Dim timer As New Windows.Forms.Timer With {.Interval = 100, .Enabled = True}
                                    AddHandler timer.Tick, AddressOf AnswerDialog
                                    ready.Set()
                                    Application.Run()
                                End Sub) With {.IsBackground = True}
            t.SetApartmentState(ApartmentState.STA)
            t.Start()
            ready.WaitOne()
        End If
        Dim failure As Exception = Nothing
        ' Invoke waits until the action returns. An exception is caught on the UI thread and
        ' rethrown here, wrapped with its message and as inner exception, so the test itself
        ' fails.
        Host.Invoke(New MethodInvoker(Sub()
                                          Try
                                              action()
                                          Catch ex As Exception
                                              failure = ex
                                          End Try
                                      End Sub))
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>Queues the answers for the next dialogs: text for a text box, or a button's text.</summary>
    Public Sub Answer(ParamArray texts() As String)
        SyncLock Answers
            ' Each call replaces the whole script and clears DialogsSeen. Answer() with no texts
            ' leaves an empty queue, so any dialog then gets the reply "".
            Answers.Clear()
            For Each t In texts
                Answers.Enqueue(t)
            Next
        End SyncLock
        DialogsSeen.Clear()
    End Sub

    Private Sub AnswerDialog(ByVal sender As Object, ByVal e As EventArgs)
        ' Answers at most one visible modal form per tick, then returns. The list is copied
        ' because clicking a button may close forms and change OpenForms.
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Modal OrElse Not f.Visible Then Continue For
            Dim reply As String = ""
            SyncLock Answers
                If Answers.Count > 0 Then reply = Answers.Dequeue()
            End SyncLock
            DialogsSeen.Add(f.Text)
            ' AndAlso binds tighter than OrElse here, so every TextBox counts, but a ComboBox
            ' counts only when it is editable.
            Dim boxes = AllControls(f).Where(Function(c) TypeOf c Is TextBox OrElse TypeOf c Is ComboBox AndAlso CType(c, ComboBox).DropDownStyle <> ComboBoxStyle.DropDownList).ToList()
            Dim buttons = AllControls(f).OfType(Of Button).ToList()
            ' A reply matching a button's text, ampersands removed, clicks that button. Otherwise
            ' the reply is split on "|" into the boxes in TabIndex order, so "SAMPLEYARD|1" fills
            ' the first box with SAMPLEYARD and the second with 1. More parts than boxes makes
            ' ElementAt throw.
            Dim button = buttons.FirstOrDefault(Function(b) b.Text.Replace("&", "") = reply)
            If button Is Nothing AndAlso boxes.Count > 0 Then
                For Each part In reply.Split("|"c).Select(Function(p, i) (p, i))
                    boxes.OrderBy(Function(b) b.TabIndex).ElementAt(part.i).Text = part.p
                Next
            End If
            ' With no matching button, the AcceptButton or an OK button is pressed, else the first
            ' button; a form with no buttons is closed.
            If button Is Nothing Then button = If(buttons.FirstOrDefault(Function(b) b Is f.AcceptButton OrElse b.Text.Replace("&", "") = "OK"), buttons.FirstOrDefault())
            If button IsNot Nothing Then button.PerformClick() Else f.Close()
            Return
        Next
    End Sub

    Private Function AllControls(ByVal parent As Control) As IEnumerable(Of Control)
        ' Recursive and depth-first: each control comes before its own children.
        Return parent.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(AllControls(c)))
    End Function

    ''' <summary>Starts the program as My.Application does, connected to the stand-in; with a
    ''' clipboard text it starts anew as /CLIPBOARD does.</summary>
    Public Function Main(Optional ByVal clipboardText As String = Nothing, Optional ByVal locateImmediately As Boolean = False) As PartLocatorMain
        Dim forms = Global.AlvoRo.My.MyProject.Forms
        ' The visible main form is reused between tests unless clipboard text asks for a fresh
        ' start; otherwise both forms are closed and disposed first.
        If forms.PartLocatorMain.Visible AndAlso clipboardText Is Nothing Then Return forms.PartLocatorMain
        forms.PartLocatorMain.Close()
        forms.Form1.Dispose()
        Global.AlvoRo.My.MySettings.Default.SQLDBURL = "127.0.0.1"
        Global.AlvoRo.My.MySettings.Default.EmployeeID = "1"
        Global.AlvoRo.My.MySettings.Default.DoLocateImmideatly = locateImmediately
        If clipboardText IsNot Nothing Then
            Clipboard.SetText(clipboardText)
            forms.PartLocatorMain.LoadFromClipboard = True
        End If
        forms.Form1.Show()
        ' DoLocateImmideatly is true only while Form1.Show runs, so later starts see False unless
        ' they ask again.
        Global.AlvoRo.My.MySettings.Default.DoLocateImmideatly = False
        Return forms.PartLocatorMain
    End Function

    ''' <summary>Calls a handler or method of the form by name.</summary>
    Public Function [Call](ByVal target As Object, ByVal name As String, ParamArray args() As Object) As Object
        Try
            ' Non-public handlers are found too. An unknown name gives Nothing from GetMethod and
            ' so a NullReferenceException. The TargetInvocationException is unwrapped so the test
            ' sees the handler's own exception.
            Return target.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(target, args)
        Catch ex As TargetInvocationException
            Throw ex.InnerException
        End Try
    End Function

    Public ReadOnly Property DataFolder As String
        Get
            ' The folder is created before its path is returned, so the WriteAllLines in Lookup
            ' has a place to write.
            Directory.CreateDirectory(Utilities.PDPath)
            Return Utilities.PDPath
        End Get
    End Property

    ''' <summary>Parses a screen capture as /Lookup does, through ParseCheckmateScreenData.</summary>
    Public Sub Lookup(ByVal form As PartLocatorMain, ByVal ParamArray screen() As String)
        File.WriteAllLines(Path.Combine(DataFolder, "ScreenCapture.txt"), screen)
        form.ExchangePerformed = False
        [Call](form, "ParseCheckmateScreenData")
        ' Parsing an unknown screen closes the form, so nothing more may touch it. Unchecking
        ' before checking makes CheckedChanged fire even when the option was already checked.
        If form.IsDisposed Then Return
        form.SelectDRASARIOExchange.Checked = False
        form.SelectDRASARIOExchange.Checked = True
    End Sub

    ''' <summary>Clicks a button or menu item of the form through its Click handler.</summary>
    Public Sub Click(ByVal form As PartLocatorMain, ByVal name As String)
        ' The handler is called with Nothing as its sender.
        [Call](form, name & "_Click", Nothing, EventArgs.Empty)
    End Sub

    Public Function SelectRow(ByVal list As ListView, ByVal header As ColumnHeader, ByVal text As String) As ListViewItem
        list.SelectedItems.Clear()
        ' Selects the first row whose cell in that column equals the text; First throws when no
        ' row matches.
        Dim item = list.Items.Cast(Of ListViewItem).First(Function(i) i.SubItems(header.Index).Text = text)
        item.Selected = True
        Return item
    End Function

    Public Function Scalar(ByVal sql As String) As Object
        ' Opens a fresh connection for each query; ExecuteScalar returns Nothing when there are no
        ' rows.
        Using cn As New SqlConnection(Connection)
            cn.Open()
            Return New SqlCommand(sql, cn).ExecuteScalar()
        End Using
    End Function

    Public Function Column(ByVal list As ListView, ByVal header As ColumnHeader) As List(Of String)
        Return list.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(header.Index).Text).ToList()
    End Function

End Module
