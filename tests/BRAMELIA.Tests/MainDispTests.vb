Option Strict Off

Imports System.ComponentModel
Imports System.Reflection
Imports System.Runtime.CompilerServices

''' <summary>The main window: it loads, and every control that carries a handler is on it.</summary>
Public Class MainDispTests

    <Fact>
    Public Sub MainWindowLoadsWithEveryControlInPlace()
        ' These flags are reused both for the WithEvents fields and for the non-public
        ' Component.Events property.
        Dim flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic
        ' The key of the Click event in a control's event list (Mono's name, then the Framework's).
        Dim clickKey As Object = If(GetType(Control).GetField("ClickEvent", BindingFlags.Static Or BindingFlags.NonPublic),
                                    GetType(Control).GetField("EventClick", BindingFlags.Static Or BindingFlags.NonPublic)).GetValue(Nothing)
        ' This is the default instance. Disposing it in Finally means the next access through
        ' My.Forms builds a new one for later tests.
        Dim form As MainDisp = Global.BRAMELIA.My.MyProject.Forms.MainDisp
        Try
            form.Show()
            ' This lets queued window messages, such as those raised while showing, run before
            ' anything is checked.
            Application.DoEvents()
            Dim pages As New List(Of String)
            For Each page As TabPage In form.TabControl3.TabPages
                pages.Add(page.Name)
            Next
            Assert.Equal({"Tab01", "Tab02", "Tab03", "Tab04", "Tab05", "Tab06", "Tab07", "Tab08"}, pages)

            ' Every WithEvents field: made, in the window, and a button with its Click handler hooked up.
            For Each field As FieldInfo In GetType(MainDisp).GetFields(flags)
                ' WithEvents fields carry AccessedThroughPropertyAttribute, and their names start
                ' with an underscore before the property name; Substring(1) drops it for the
                ' failure messages.
                If field.GetCustomAttribute(Of AccessedThroughPropertyAttribute)() Is Nothing Then Continue For
                Dim name As String = field.Name.Substring(1)
                Dim value As Object = field.GetValue(form)
                Assert.True(value IsNot Nothing, name & " is not made")
                If TypeOf value Is ToolStripItem Then
                    Dim item As ToolStripItem = value
                    ' A nested menu item climbs OwnerItem to its top-level item. That item's
                    ' strip, the menu or the status bar, must sit directly on the form.
                    Do While item.OwnerItem IsNot Nothing
                        item = item.OwnerItem
                    Loop
                    Assert.True(item.Owner IsNot Nothing AndAlso item.Owner.Parent Is form, name & " is not in the menu or status bar")
                ElseIf TypeOf value Is Control Then
                    Dim c As Control = value
                    ' The walk ends at the form or at Nothing, so controls nested in panels or tab
                    ' pages still count as in the window.
                    Do Until c Is Nothing OrElse c Is form
                        c = c.Parent
                    Loop
                    Assert.True(c Is form, name & " is not in the window")
                    If TypeOf value Is Button Then
                        ' EventHandlerList returns Nothing for a key no handler was added under,
                        ' so a button with no Click handler fails here.
                        Dim events As EventHandlerList = GetType(Component).GetProperty("Events", flags).GetValue(value)
                        Assert.True(events(clickKey) IsNot Nothing, name & " has no Click handler")
                    End If
                End If
            Next
        Finally
            form.Dispose()
        End Try
    End Sub

End Class
