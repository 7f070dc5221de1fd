Imports System.Linq
Imports Microsoft.Win32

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

' A wizard test starts with no wizard registry key and no open form, in a temporary folder of its own;
' afterwards the forms are disposed and the key is put back as it was.
Public MustInherit Class WizardTest
    Implements IDisposable

    Protected Const KeyPath As String = "SOFTWARE\JALVERIA Limited\NAV2017"
    Protected ReadOnly temp As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly saved As Dictionary(Of String, Object)

    Protected Sub New()
        Directory.CreateDirectory(temp)
        Using k = Registry.LocalMachine.OpenSubKey(KeyPath)
            If k IsNot Nothing Then saved = k.GetValueNames().ToDictionary(Function(n) n, Function(n) k.GetValue(n))
        End Using
        Registry.LocalMachine.DeleteSubKeyTree(KeyPath, False)
    End Sub

    Protected Shared Sub CloseForms()
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
    End Sub

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        CloseForms()
        Registry.LocalMachine.DeleteSubKeyTree(KeyPath, False)
        If saved IsNot Nothing Then
            Using k = Registry.LocalMachine.CreateSubKey(KeyPath)
                For Each v In saved
                    k.SetValue(v.Key, v.Value)
                Next
            End Using
        End If
        Directory.Delete(temp, True)
    End Sub
End Class
