Imports System.Reflection

''' <summary>
''' Drives frmMain as a user does on the test's thread, and answers the modal boxes it opens.
''' </summary>
Friend Module Driver

    ''' <summary>What Boxes types over the name FAQ.txt in the open dialog.</summary>
    Friend FilePath As String

    ''' <summary>Creates and shows the window; its Load event loads the English list.</summary>
    Function Open() As frmMain
        Dim f As New frmMain()
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>Raises a control's Click event, as a click on it does.</summary>
    Sub Click(ctl As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(ctl, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Runs action while a timer answers each modal box it opens by pressing the next button in
    ''' buttons (Cancel, or else the first button, once they run out). Returns each box as "caption: text".
    ''' </summary>
    Function Boxes(action As Action, ParamArray buttons() As String) As List(Of String)
        Dim seen As New List(Of String)
        Dim pressed As New List(Of Form)
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick,
            Sub()
                pressed.RemoveAll(Function(x) Not x.Visible)
                Dim box = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x.Modal AndAlso x.Visible AndAlso Not pressed.Contains(x))
                If box Is Nothing Then Return
                Dim text = box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                seen.Add(box.Text & ": " & If(text Is Nothing, "", text.GetValue(box)))
                For Each name In Controls(box).OfType(Of ComboBox).Where(Function(x) x.Text = "FAQ.txt")
                    name.Text = FilePath
                Next
                Dim all = Controls(box).OfType(Of Button).ToList()
                Dim n = seen.Count - 1
                Dim btn = If(n < buttons.Length, all.First(Function(b) b.Text = buttons(n)), If(all.FirstOrDefault(Function(b) b.Text = "Cancel"), all.First()))
                pressed.Add(box)
                btn.PerformClick()
            End Sub
        t.Start()
        Try
            action()
            Application.DoEvents()
        Finally
            t.Dispose()
        End Try
        Return seen
    End Function

    Private Function Controls(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(k) {k}.Concat(Controls(k)))
    End Function

End Module
