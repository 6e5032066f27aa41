''' <summary>The control panel inside the main window: a button for each of the daily menu items.</summary>
Public Class contorolform
    Private Sub contorolform_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        For Each m In {g_mainform.فاتورةمبيعاتToolStripMenuItem, g_mainform.فاتورةمشترياتToolStripMenuItem, g_mainform.البضاعةالأصنافToolStripMenuItem,
                       g_mainform.الحساباتToolStripMenuItem, g_mainform.قيوداليوميةالعامةToolStripMenuItem, g_mainform.تقريرالحركةاليوميةToolStripMenuItem}
            Dim item = m
            Dim b As New Button With {.Text = item.Text, .AutoSize = True}
            AddHandler b.Click, Sub() item.PerformClick()
            Panel1.Controls.Add(b)
        Next
    End Sub
End Class
