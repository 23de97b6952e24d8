''' <summary>
''' Clicks a form's buttons as a user would, also one that opens a modal window.
''' </summary>
Public Module Clicks
    Public Sub Click(ByVal frm As Form, ByVal strButton As String)
        CType(frm.Controls(strButton), Button).PerformClick()
    End Sub

    ''' <summary>
    ''' Hands the modal window that the button opens to onOpen, once it is up.
    ''' </summary>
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
            Click(frm, strButton)
        End Using
    End Sub

    ''' <summary>
    ''' Clicks a button that brings up a message box, closes the box and returns its caption.
    ''' </summary>
    Public Function MessageCaption(ByVal frm As Form, ByVal strButton As String) As String
        Dim strCaption As String = Nothing
        ClickThrough(frm, strButton, Sub(frmBox)
                                         strCaption = frmBox.Text
                                         frmBox.Close()
                                     End Sub)
        Return strCaption
    End Function
End Module
