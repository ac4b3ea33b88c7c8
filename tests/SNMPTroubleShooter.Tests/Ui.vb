<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives Form1 as a user would, on the test's own thread.
''' </summary>
Friend Module Ui
    Public Function Open() As Form1
        Dim form As New Form1()
        form.Show()
        Return form
    End Function

    Public Function Connect(Optional computerName As String = Nothing) As Form1
        Dim form = Open()
        If computerName IsNot Nothing Then
            form.txtComputerName.Text = computerName
        End If
        form.btnConnect.PerformClick()
        Return form
    End Function

    ''' <summary>
    ''' A click on a control that has no PerformClick, such as a label.
    ''' </summary>
    Public Sub Click(control As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(control, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Installation Information's rows, keyed by product, each row's cells from left to right.
    ''' </summary>
    Public Function Rows(form As Form1) As Dictionary(Of String, TextBox())
        Return form.InstallInformation.Controls.OfType(Of TextBox).
            Where(Function(box) Not box.Name.StartsWith("txtExample")).
            GroupBy(Function(box) box.Top).
            Select(Function(row) row.OrderBy(Function(box) box.Left).ToArray()).
            ToDictionary(Function(row) row(0).Text)
    End Function
End Module

''' <summary>
''' Closes each modal window that opens while it lives (a MsgBox blocks under Xvfb) and keeps what
''' it said: a message box's text, or the texts of a dialog's controls.
''' </summary>
Friend NotInheritable Class Dialogs
    Implements IDisposable

    Public ReadOnly Shown As New List(Of String)
    Private ReadOnly timer As New Timer With {.Interval = 50}

    Public Sub New()
        AddHandler timer.Tick, AddressOf CloseDialogs
        timer.Start()
    End Sub

    Private Sub CloseDialogs(sender As Object, e As EventArgs)
        For Each dialog In Application.OpenForms.OfType(Of Form).Where(Function(f) f.Modal).ToList()
            Dim message = dialog.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            If message IsNot Nothing Then
                Shown.Add(message.GetValue(dialog))
            Else
                Shown.Add(String.Join(vbLf, dialog.Controls.OfType(Of Control).Select(Function(c) c.Text)))
            End If
            dialog.Close()
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Dispose()
    End Sub
End Class
