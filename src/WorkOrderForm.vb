''' <summary>
''' Presents eight text boxes for work order details, with the window title, labels and buttons all
''' taken from MainForm's text table for the configured language. Clear empties the eight boxes and
''' keeps the form open. Cancel empties the same boxes and then closes. Save closes with the boxes
''' left as typed.
''' </summary>
Public Class WorkOrderForm


    Private Sub WorkOrderForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each caption is looked up by the current language and a fixed string index, so each
        ' index must keep meaning this control's text in every language's table.
        Me.Text = MainForm.textLanguage(MainForm.configuration.lang, 126)
        Label1.Text = MainForm.textLanguage(MainForm.configuration.lang, 84)
        Label2.Text = MainForm.textLanguage(MainForm.configuration.lang, 127)
        Label3.Text = MainForm.textLanguage(MainForm.configuration.lang, 128)
        Label4.Text = MainForm.textLanguage(MainForm.configuration.lang, 59)
        Label5.Text = MainForm.textLanguage(MainForm.configuration.lang, 60)
        Label6.Text = MainForm.textLanguage(MainForm.configuration.lang, 61)
        Label7.Text = MainForm.textLanguage(MainForm.configuration.lang, 62)
        Label8.Text = MainForm.textLanguage(MainForm.configuration.lang, 63)
        ButtonClear.Text = MainForm.textLanguage(MainForm.configuration.lang, 129)
        ButtonCancel.Text = MainForm.textLanguage(MainForm.configuration.lang, 130)
        ButtonSave.Text = MainForm.textLanguage(MainForm.configuration.lang, 131)
    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        ' Clearing before Close means a reused form instance shows empty boxes again; this list
        ' must stay in step with ButtonClear_Click.
        TextBoxDealer.Clear()
        TextBoxMake.Clear()
        TextBoxModel.Clear()
        TextBoxTech.Clear()
        TextBoxVIN.Clear()
        TextBoxWorkOrder.Clear()
        TextBoxYear.Clear()
        TextBoxComments.Clear()
        Me.Close()
    End Sub

    Private Sub ButtonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSave.Click
        ' Unlike Cancel, the boxes are not cleared before closing.
        Me.Close()
    End Sub

    Private Sub ButtonClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClear.Click
        ' These are the same eight boxes that Cancel clears, but here the form stays open for new
        ' input.
        TextBoxDealer.Clear()
        TextBoxMake.Clear()
        TextBoxModel.Clear()
        TextBoxTech.Clear()
        TextBoxVIN.Clear()
        TextBoxWorkOrder.Clear()
        TextBoxYear.Clear()
        TextBoxComments.Clear()
    End Sub
End Class
