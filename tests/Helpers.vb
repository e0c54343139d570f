Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Answers the modal message boxes that a handler opens: while the action runs, each box that
''' appears is closed with the given answer, and its text is kept for the test to check.
''' </summary>
Public Module Dialogs
    Public Function Answering(ByVal answer As DialogResult, ByVal action As Action) As List(Of String)
        Dim texts As New List(Of String)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                For Each box As Form In Application.OpenForms.Cast(Of Form).ToList()
                    If box.GetType().Name = "MessageBoxForm" Then
                        texts.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)))
                        box.DialogResult = answer
                    End If
                Next
            End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
        Return texts
    End Function

    ''' <summary>
    ''' Runs a form's private handler as a click on its control would.
    ''' </summary>
    Public Sub Invoke(ByVal target As Object, ByVal handler As String, Optional ByVal e As EventArgs = Nothing)
        target.GetType().GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).Invoke(target, {target, If(e, EventArgs.Empty)})
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Runs the action and answers every folder or file dialog (Mono's CommonDialog forms) that
    ''' opens meanwhile: the path is typed or selected and confirmed with the dialog's own OK/Open
    ''' button; with Nothing the dialog is cancelled.
    ''' </summary>
    Public Sub Choosing(ByVal path As String, ByVal action As Action)
        Dim flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                For Each dlg As Form In Application.OpenForms.Cast(Of Form).ToList()
                    If dlg.GetType().Name <> "DialogForm" OrElse dlg.DialogResult <> DialogResult.None Then Continue For
                    Dim owner As Object = dlg.GetType().GetField("owner", flags).GetValue(dlg)
                    Dim kind As Type = If(TypeOf owner Is FileDialog, GetType(FileDialog), owner.GetType())
                    If path Is Nothing Then
                        kind.GetMethod("OnClickCancelButton", flags).Invoke(owner, {Nothing, EventArgs.Empty})
                    ElseIf TypeOf owner Is FileDialog Then
                        CType(kind.GetField("fileNameComboBox", flags).GetValue(owner), ComboBox).Text = path
                        ' The dialog's remembered folder may be gone; a full path does not need it.
                        CType(owner, FileDialog).CheckPathExists = False
                        kind.GetMethod("OnClickOpenSaveButton", flags).Invoke(owner, {Nothing, EventArgs.Empty})
                    Else
                        CType(owner, FolderBrowserDialog).SelectedPath = path
                        kind.GetMethod("OnClickOKButton", flags).Invoke(owner, {Nothing, EventArgs.Empty})
                    End If
                Next
            End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
    End Sub
End Module
