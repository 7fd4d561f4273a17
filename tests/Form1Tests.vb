<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class Form1Tests

    <Fact>
    Sub StartFillsTheGridFromTheDatabase()
        NewDatabase({"Ann", "Lee", 20}, {"Bob", "Ray", 22})
        Using form = OpenForm()
            Assert.Equal({"Ann", "Bob"}, form.StudentBindingSource.Cast(Of DataRowView)().Select(Function(row) row("firstname")))
            ' The ages are 20 + 22 = 42, a Decimal because the summary adds its values as Decimal.
            Assert.Equal(42D, form.StudentUltraGrid.Rows.SummaryValues(0).Value)
        End Using
    End Sub

    <Fact>
    Sub MoveNextMakesTheSecondStudentCurrent()
        NewDatabase({"Ann", "Lee", 20}, {"Bob", "Ray", 22})
        Using form = OpenForm()
            form.BindingNavigatorMoveNextItem.PerformClick()
            Assert.Equal("Bob", Current(form)("firstname"))
            ' The position box counts from 1, so the second row reads "2".
            Assert.Equal("2", form.BindingNavigatorPositionItem.Text)
        End Using
    End Sub

    <Fact>
    Sub SaveWritesAddedChangedAndDeletedStudents()
        NewDatabase({"Ann", "Lee", 20}, {"Bob", "Ray", 22})
        Using form = OpenForm()
            MessageBoxesShownBy(
                Sub()
                    form.BindingNavigatorAddNewItem.PerformClick()
                    Current(form)("firstname") = "Cy"
                    Current(form)("lastname") = "Doe"
                    Current(form)("age") = 5
                    form.BindingNavigatorMoveFirstItem.PerformClick()
                    Current(form)("age") = 30
                    form.BindingNavigatorMoveNextItem.PerformClick()
                    form.BindingNavigatorDeleteItem.PerformClick()
                    form.StudentBindingNavigatorSaveItem.PerformClick()
                End Sub)
        End Using
        ' Ann has her new age, Bob is gone, and Cy comes last because rows are ordered by ID.
        Assert.Equal({"Ann Lee 30", "Cy Doe 5"}, SavedRows())
        Using form = OpenForm()
            ' A new form reads the table from the database again, so the count shows what was
            ' saved.
            Assert.Equal(2, form.StudentBindingSource.Count)
        End Using
    End Sub

    <Fact>
    Sub ChangedAgeShowsTheNewSum()
        NewDatabase({"Ann", "Lee", 20}, {"Bob", "Ray", 22})
        Using form = OpenForm()
            Dim shown = MessageBoxesShownBy(
                Sub()
                    Current(form)("age") = 25
                    ' Ending the edit commits the row, which is what lets the summary be computed
                    ' again.
                    form.StudentBindingSource.EndEdit()
                End Sub)
            Assert.Equal(47D, form.StudentUltraGrid.Rows.SummaryValues(0).Value)
            ' The only message box shows the new sum, 25 + 22 = 47.
            Assert.Equal({"47"}, shown)
        End Using
    End Sub
End Class
