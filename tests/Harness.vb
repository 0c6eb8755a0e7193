<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program as a user would: shows its main window once, runs its message loop, and
''' answers the modal dialogs it opens.
''' </summary>
Public Module Harness
    ''' <summary>
    ''' The text of each message box the timer has answered, in order. Tests clear it before acting.
    ''' </summary>
    Public ReadOnly Seen As New List(Of String)
    ''' <summary>
    ''' Replies queued by Answer, used one per modal dialog in the order the dialogs appear.
    ''' </summary>
    Private ReadOnly Answers As New Queue(Of Object)
    ''' <summary>
    ''' A Windows Forms timer ticks on the UI thread, so it also runs inside a modal dialog's
    ''' message loop.
    ''' </summary>
    Private WithEvents Watch As Timer
    Private Started As Boolean

    Public Function MainWindow() As HMC4000.FrmMain
        Dim Main As HMC4000.FrmMain = Global.HMC4000.My.MyProject.Forms.FrmMain
        If Not Started Then
            Started = True
            ' Deleting the settings file makes the program start from its defaults. Answer() with
            ' no items only creates the timer, so any dialog shown at startup gets a default
            ' reply.
            IO.File.Delete(IO.Path.Combine(Application.StartupPath, "HMC4000.ini"))
            Answer()
            Main.Show()
            ' Startup counts as done once the tree has more than two root nodes.
            PumpUntil(Function() Main.TreeView1.Nodes.Count > 2)
        End If
        Return Main
    End Function

    ''' <summary>
    ''' Pumps messages every 5 ms until Cond holds. On timeout it returns False rather than
    ''' throwing, and callers assert on the result.
    ''' </summary>
    Public Function PumpUntil(ByVal Cond As Func(Of Boolean), Optional ByVal TimeoutMs As Integer = 5000) As Boolean
        Dim Till As Date = Now.AddMilliseconds(TimeoutMs)
        Do Until Cond()
            If Now > Till Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop
        Return True
    End Function

    Public Sub Answer(ByVal ParamArray Items() As Object)
        ' The timer is created on the first call only; later calls just add to the queue.
        If Watch Is Nothing Then Watch = New Timer With {.Interval = 50, .Enabled = True}
        For Each Item In Items
            Answers.Enqueue(Item)
        Next
    End Sub

    Private Sub Watch_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Watch.Tick
        For Each Dialog As Form In Application.OpenForms.Cast(Of Form).ToList()
            ' Only modal forms that are showing are answered; others are skipped until a later
            ' tick.
            If Not Dialog.Modal OrElse Not Dialog.Visible Then Continue For
            ' A print preview is answered once it has rendered its pages, as a user sees them.
            If TypeOf Dialog Is PrintPreviewDialog Then
                Dim Preview As PrintPreviewControl = CType(Dialog, PrintPreviewDialog).PrintPreviewControl
                ' Reads the preview control's private page_infos field. While it is Nothing the
                ' pages are not rendered yet, so the dialog is refreshed and answered on a later
                ' tick.
                If GetType(PrintPreviewControl).GetField("page_infos", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Preview) Is Nothing Then Preview.Refresh() : Continue For
            End If
            ' Only message-box forms have the private msgbox_text field. It both tells them apart
            ' and gives the text recorded in Seen.
            Dim Field = Dialog.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            If Field IsNot Nothing Then Seen.Add(CStr(Field.GetValue(Dialog)))
            ' With the queue empty, a message box gets OK and any other dialog gets Cancel.
            Dim Item As Object = If(Answers.Count > 0, Answers.Dequeue(), If(Field Is Nothing, DialogResult.Cancel, DialogResult.OK))
            If TypeOf Item Is String Then
                ' OrElse binds looser than AndAlso, so this matches a TextBox or an editable
                ' ComboBox. The first match found depth-first gets the text, then the accept
                ' button is clicked.
                Dim Box As Control = Find(Dialog, Function(c) TypeOf c Is TextBox OrElse TypeOf c Is ComboBox AndAlso CType(c, ComboBox).DropDownStyle <> ComboBoxStyle.DropDownList)
                Box.Text = CStr(Item)
                CType(Dialog.AcceptButton, Button).PerformClick()
            Else
                Dialog.DialogResult = CType(Item, DialogResult)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Searches depth-first and returns Nothing when no control matches.
    ''' </summary>
    Private Function Find(ByVal Parent As Control, ByVal Match As Func(Of Control, Boolean)) As Control
        For Each Child As Control In Parent.Controls
            If Match(Child) Then Return Child
            Dim Inner As Control = Find(Child, Match)
            If Inner IsNot Nothing Then Return Inner
        Next
        Return Nothing
    End Function
End Module
