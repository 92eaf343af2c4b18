Module Helpers
    ' A fresh copy of the sample library, in the temp folder.
    Function CopySample() As String
        Dim sFile As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".solrilor")
        IO.File.Copy(GetAppPath() & "sample.solrilor", sFile)
        Return sFile
    End Function

    ' Every form a test opens stays referenced: Mono's WebBrowser, finalized, stops every other one not yet used.
    Private ReadOnly Kept As New List(Of Form)

    ' The main window started on sDb as Sub Main starts it. It is never closed: its FormClosed ends the process.
    Function OpenMain(ByVal sDb As String) As frmMain
        g_sDbLocation = sDb
        Dim f As New frmMain
        Kept.Add(f)
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    Function OpenMain() As frmMain
        Return OpenMain(CopySample())
    End Function

    ' Runs action; the modal dialogs it opens are handed in turn to answers, each of which must close its dialog.
    Sub Answering(ByVal action As Action, ByVal ParamArray answers() As Action(Of Form))
        Dim answered As New List(Of Form)(Application.OpenForms.Cast(Of Form)())
        Dim iAnswer As Integer = 0
        Dim failure As Exception = Nothing
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               Dim dlg As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(x) x.Modal AndAlso Not answered.Contains(x))
                               If dlg Is Nothing Then Return
                               answered.Add(dlg)
                               Kept.Add(dlg)
                               iAnswer += 1
                               If iAnswer = answers.Length Then t.Stop()
                               Try
                                   answers(iAnswer - 1)(dlg)
                               Catch ex As Exception
                                   failure = New Exception("answering " & dlg.GetType().Name, ex)
                                   dlg.Close()
                               End Try
                           End Sub
        t.Start()
        action()
        t.Stop()
        If failure IsNot Nothing Then Throw failure
    End Sub

    ' Runs action and returns the dialog it opened, closed.
    Function DialogOf(ByVal action As Action) As Form
        Dim shown As Form = Nothing
        Answering(action, Sub(d)
                              shown = d
                              d.Close()
                          End Sub)
        Return shown
    End Function

    ' Runs action and returns the text of the message it shows, in a frmDemo or a message box.
    Function ShownMessage(ByVal action As Action) As String
        Dim sMessage As String = Nothing
        Answering(action, MessageReader(Sub(s) sMessage = s))
        Return sMessage
    End Function

    ' An answer that hands the dialog's message to keep and closes it.
    Function MessageReader(ByVal keep As Action(Of String)) As Action(Of Form)
        Return Sub(d)
                      If TypeOf d Is frmDemo Then
                          keep(CType(d, frmDemo).lblMessage.Text)
                      Else
                          keep(d.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(d))
                      End If
                      d.Close()
                  End Sub
    End Function

    Function FindNode(ByVal nodes As TreeNodeCollection, ByVal sName As String) As TreeNode
        For Each tn As TreeNode In nodes
            If tn.Text = sName Then Return tn
            Dim found As TreeNode = FindNode(tn.Nodes, sName)
            If found IsNot Nothing Then Return found
        Next
        Return Nothing
    End Function

    ' Selects the outline node named sName, as a click on it does.
    Function SelectTask(ByVal f As frmMain, ByVal sName As String) As TreeNode
        Dim tn As TreeNode = FindNode(f.oTv.Nodes, sName)
        f.oTv.SelectedNode = tn
        Application.DoEvents()
        Return tn
    End Function

    ' The value of column n of sSql in the library that is loaded now.
    Function Scalar(ByVal sSql As String) As String
        Dim dr = CDataSvcs.GetReader(sSql)
        Dim s As String = If(dr.Read(), dr("n").ToString(), Nothing)
        dr.Close()
        Return s
    End Function
End Module

Module Handlers
    ' Runs a form's event handler as its control's event does; the hidden ones cannot be clicked.
    Sub RunHandler(ByVal f As Form, ByVal sName As String)
        f.GetType().GetMethod(sName, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).Invoke(f, {f, EventArgs.Empty})
    End Sub

    ' Answers a dialog: its first text box gets sText, then the button that gives result is clicked.
    Function Reply(ByVal sText As String, ByVal result As DialogResult) As Action(Of Form)
        Return Sub(d)
                   Dim controls As List(Of Control) = AllControls(d)
                   Dim txt As TextBox = controls.OfType(Of TextBox)().FirstOrDefault()
                   If sText IsNot Nothing Then txt.Text = sText
                   Dim btn As Button = controls.OfType(Of Button)().FirstOrDefault(Function(b) b.DialogResult = result)
                   If btn Is Nothing AndAlso result = DialogResult.OK Then btn = CType(d.AcceptButton, Button)
                   If btn Is Nothing Then d.DialogResult = result Else btn.PerformClick()
               End Sub
    End Function

    Function AllControls(ByVal parent As Control) As List(Of Control)
        Dim list As New List(Of Control)
        For Each c As Control In parent.Controls
            list.Add(c)
            list.AddRange(AllControls(c))
        Next
        Return list
    End Function
End Module
