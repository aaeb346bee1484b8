' Test helper: drives the forms on the test's thread and answers the message boxes they open.
Module Ui

    ' Runs act while a timer answers each message box with OK, and calls idle when none is open.
    ' Returns "caption: text" of each box.
    Function Boxes(ByVal act As Action, Optional ByVal idle As Action = Nothing) As List(Of String)
        Dim seen As New List(Of String)
        Using ticker As New Timer With {.Interval = 20}
            AddHandler ticker.Tick, Sub()
                                        Dim box = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Modal AndAlso f.DialogResult = DialogResult.None)
                                        If box Is Nothing Then
                                            If idle IsNot Nothing Then idle()
                                        Else
                                            seen.Add(box.Text & ": " & CStr(box.GetType().GetProperty("UIAMessage", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box)))
                                            box.DialogResult = DialogResult.OK
                                        End If
                                    End Sub
            ticker.Start()
            act()
        End Using
        Return seen
    End Function

    ' Picks the item that shows text, as a user picks it from the drop-down; Nothing leaves the field empty.
    Sub Choose(ByVal combo As ComboBox, ByVal text As String)
        If text IsNot Nothing Then combo.SelectedIndex = combo.FindStringExact(text)
    End Sub

End Module
