''' <summary>
''' Clicks a button that opens a modal window, and hands that window to the test once it is up.
''' </summary>
Public Module ModalWindow
    Public Sub ClickThrough(ByVal frm As Form, ByVal strButton As String, _
                            ByVal onOpen As Action(Of Form))
        ' The timer ticks inside the modal window's own message loop.
        Using tmr As New Timer With {.Interval = 100}
            AddHandler tmr.Tick, _
                Sub()
                    Dim frmModal = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f IsNot frm)
                    If frmModal IsNot Nothing Then
                        tmr.Stop()
                        onOpen(frmModal)
                    End If
                End Sub
            tmr.Start()
            CType(frm.Controls(strButton), Button).PerformClick()
        End Using
    End Sub
End Module
