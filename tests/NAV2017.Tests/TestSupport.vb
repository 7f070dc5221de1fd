Imports System.Linq

' Drives the wizard's modal dialogs (message boxes, file dialogs) from a test: a timer on the UI thread
' keeps ticking inside the modal loop and answers each dialog as it opens.
Module TestSupport
    Public Sub Pump(milliseconds As Integer)
        Dim untilTime = DateTime.Now.AddMilliseconds(milliseconds)
        Do While DateTime.Now < untilTime
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    ' Answers the next modal dialogs in turn: "Yes" clicks that button; "Open=path" first types the
    ' path into the file dialog's name box. Returns the list that collects the message boxes' texts.
    Public Function Answer(ParamArray steps As String()) As List(Of String)
        Dim seen As New List(Of String)
        Dim queue As New Queue(Of String)(steps)
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               Dim dialog = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f.Visible)
                               If dialog Is Nothing Then Return
                               Dim message = dialog.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                               If message IsNot Nothing Then seen.Add(message.GetValue(dialog))
                               Dim parts = queue.Dequeue().Split({"="c}, 2)
                               If parts.Length > 1 Then
                                   AllControls(dialog).OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = parts(1)
                               End If
                               AllControls(dialog).OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = parts(0)).PerformClick()
                               If queue.Count = 0 Then t.Stop()
                           End Sub
        t.Start()
        Return seen
    End Function

    Private Function AllControls(parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(AllControls(c)))
    End Function
End Module
