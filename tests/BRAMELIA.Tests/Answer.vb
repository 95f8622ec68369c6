Option Strict Off

Imports System.Reflection

''' <summary>
''' Answers the message boxes and dialogs that a test's call opens, from a timer on the test's
''' thread: a message box is closed with the given result and its text kept in Texts; any other
''' modal window is handed once to onDialog (which clicks its buttons), or closed like a message box.
''' onDialog runs after the tick, from the dialog's message loop: Mono's timer does not tick again
''' inside its own tick, so a message box that a click there opened would never be answered.
''' </summary>
Friend Class Answer
    Implements IDisposable

    Public ReadOnly Texts As New List(Of String)
    Private ReadOnly result As DialogResult
    Private ReadOnly onDialog As Action(Of Form)
    Private ReadOnly handed As New HashSet(Of Form)
    Private WithEvents clock As New Timer With {.Interval = 30}

    Public Sub New(ByVal result As DialogResult, Optional ByVal onDialog As Action(Of Form) = Nothing)
        Me.result = result
        Me.onDialog = onDialog
        clock.Start()
    End Sub

    Private Sub clock_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles clock.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
            If Not (f.Modal AndAlso f.Visible) Then Continue For
            Dim text As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
            If text IsNot Nothing Then
                Texts.Add(CStr(text.GetValue(f)))
                f.DialogResult = result
            ElseIf onDialog IsNot Nothing Then
                If handed.Add(f) Then f.BeginInvoke(onDialog, f)
            Else
                f.DialogResult = result
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        clock.Dispose()
    End Sub

End Class
