Imports ObbeLia

Public Class WorkOrderTests
    <Fact>
    Public Sub Save_keeps_the_work_order_Cancel_and_Clear_empty_it()
        UI.Run(Sub()
                   ' Started with no pairing and no output choice queued.
                   Dim main = Program.Start()
                   ' Steps are matched in queue order and removed once run, so this one handles
                   ' the first opening of the form and the next handles the second.
                   UI.When(Of WorkOrderForm)(Sub(w)
                                                 w.TextBoxVIN.Text = "1FTEW1E50JFA12345"
                                                 w.TextBoxWorkOrder.Text = "WO 77"
                                                 w.ButtonSave.PerformClick()
                                             End Sub)
                   UI.When(Of WorkOrderForm)(Sub(w)
                                                 ' The VIN saved on the first opening is still there
                                                 ' when the form is opened again.
                                                 Assert.Equal("1FTEW1E50JFA12345", w.TextBoxVIN.Text)
                                                 w.ButtonClear.PerformClick()
                                                 Assert.Equal("", w.TextBoxVIN.Text)
                                                 w.TextBoxMake.Text = "Ford"
                                                 w.ButtonCancel.PerformClick()
                                             End Sub)
                   main.ButtonWorkOrder.PerformClick()
                   Assert.Equal("WO 77", UI.Form(Of WorkOrderForm)().TextBoxWorkOrder.Text)
                   main.ButtonWorkOrder.PerformClick()
                   ' After Clear and Cancel, the text typed into Make is not kept and the cleared
                   ' work order does not come back.
                   Assert.Equal("", UI.Form(Of WorkOrderForm)().TextBoxMake.Text)
                   Assert.Equal("", UI.Form(Of WorkOrderForm)().TextBoxWorkOrder.Text)
               End Sub)
    End Sub
End Class
