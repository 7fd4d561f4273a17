''' <summary>
''' Fills the student table of the dataset when the form loads, saves all dataset changes back
''' through the table adapter manager from the navigator's save button, and shows a grid summary
''' value whenever one changes.
''' </summary>
Public Class Form1

    Private Sub StudentBindingNavigatorSaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StudentBindingNavigatorSaveItem.Click
        Me.Validate()
        ' Ending the edit first commits the row being edited, so UpdateAll sends it too.
        Me.StudentBindingSource.EndEdit()
        Me.TableAdapterManager.UpdateAll(Me.DbtestDataSet)

    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.StudentTableAdapter.Fill(Me.DbtestDataSet.student)

    End Sub

    Private Sub StudentUltraGrid_SummaryValueChanged(sender As Object, e As Infragistics.Win.UltraWinGrid.SummaryValueChangedEventArgs) Handles StudentUltraGrid.SummaryValueChanged

        ' Shows the first summary's value, whichever summary changed.
        MessageBox.Show(StudentUltraGrid.Rows.SummaryValues(0).Value)
    End Sub
End Class
