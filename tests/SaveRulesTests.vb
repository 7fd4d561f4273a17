''' <summary>
''' Checks how saving behaves across repeated saves, empty values and failures, each test on a fresh
''' database through the form's navigator buttons. A row inserted by one save must be updatable by
''' the next, which depends on the adapter storing the new ID. An age left empty must be stored as
''' NULL and left out of the sum. A save that fails partway must leave the database as it was and
''' keep every change pending, so that it can succeed once the cause is removed.
''' </summary>
Public Class SaveRulesTests

    <Fact>
    Sub AddedAndSavedStudentCanBeChangedAndSavedAgain()
        NewDatabase({"Ann", "Lee", 20})
        Using form = OpenForm()
            MessageBoxesShownBy(
                Sub()
                    form.BindingNavigatorAddNewItem.PerformClick()
                    Current(form)("firstname") = "Cy"
                    Current(form)("age") = 5
                    form.StudentBindingNavigatorSaveItem.PerformClick()
                    Current(form)("age") = 6
                    form.StudentBindingNavigatorSaveItem.PerformClick()
                End Sub)
        End Using
        ' The second save updates Cy by the ID taken at insert, so age 6 replaces 5 instead of
        ' adding a row.
        Assert.Equal({"Ann Lee 20", "Cy  6"}, SavedRows())
    End Sub

    <Fact>
    Sub EmptyAgeIsSavedAsNullAndLeftOutOfTheSum()
        NewDatabase({"Ann", "Lee", 20})
        Using form = OpenForm()
            Dim shown = MessageBoxesShownBy(
                Sub()
                    form.BindingNavigatorAddNewItem.PerformClick()
                    Current(form)("firstname") = "Cy"
                    form.StudentBindingNavigatorSaveItem.PerformClick()
                End Sub)
            Assert.Empty(shown)
            ' Cy's NULL age adds nothing, so the sum stays at Ann's 20.
            Assert.Equal(20D, form.StudentUltraGrid.Rows.SummaryValues(0).Value)
        End Using
        Assert.Equal({"Ann Lee 20", "Cy  NULL"}, SavedRows())
    End Sub

    <Fact>
    Sub FailedSaveRollsBackAndKeepsTheChangesPending()
        NewDatabase({"Ann", "Lee", 20}, {"Bob", "Ray", 22})
        Using form = OpenForm()
            ' Bob is gone from the database when the form deletes him: the delete fails after the insert ran.
            Execute("DELETE FROM student WHERE firstname = 'Bob'")
            MessageBoxesShownBy(
                Sub()
                    form.BindingNavigatorAddNewItem.PerformClick()
                    Current(form)("firstname") = "Cy"
                    form.BindingNavigatorMoveFirstItem.PerformClick()
                    form.BindingNavigatorMoveNextItem.PerformClick()
                    form.BindingNavigatorDeleteItem.PerformClick()
                    Assert.Throws(Of DBConcurrencyException)(Sub() form.StudentBindingNavigatorSaveItem.PerformClick())
                End Sub)
            ' Cy's insert ran before the failing delete but was rolled back with it.
            Assert.Equal({"Ann Lee 20"}, SavedRows())
            Assert.True(form.DbtestDataSet.HasChanges())

            ' Putting Bob back under ID 2 lets the pending delete match a row, so the same changes
            ' now save.
            Execute("INSERT INTO student (ID, firstname, lastname, age) VALUES (2, 'Bob', 'Ray', 22)")
            MessageBoxesShownBy(Sub() form.StudentBindingNavigatorSaveItem.PerformClick())
        End Using
        Assert.Equal({"Ann Lee 20", "Cy  NULL"}, SavedRows())
    End Sub
End Class
