Imports System.IO

<TestFixture, Apartment(System.Threading.ApartmentState.STA)>
Public Class FileDialogTests

    ''' <summary>
    ''' Runs once for the open button and once for the save button, each paired with the text box it
    ''' fills.
    ''' </summary>
    <TestCase("buttonSelectInputFile", "textBoxInputFilePath")>
    <TestCase("buttonSelectOutputFile", "textBoxOutputFilePath")>
    Public Sub BrowseFillsTheBoxAndCancelKeepsIt(buttonName As String, boxName As String)
        Dim folder As String = Driver.TempFolder()
        Dim oldPath As String = Path.Combine(folder, "old.csv")
        File.WriteAllText(oldPath, "")
        Dim newPath As String = Path.Combine(folder, "new.csv")
        ' Only the input case creates new.csv beforehand, so the open dialog is given an existing
        ' file, while the save case picks a name that does not exist yet.
        If buttonName = "buttonSelectInputFile" Then File.WriteAllText(newPath, "")
        Dim form = Driver.OpenMainForm()
        Dim box = Driver.Find(Of TextBox)(form, boxName)
        box.Text = oldPath

        Dim shownName As String = Nothing
        Dim filter As String = Nothing
        Driver.AnswerNextDialog(Sub(dialog)
                                    ' Matches the exact ComboBox type so that subclasses are left
                                    ' out. The editable drop-down holds the file name and the
                                    ' drop-down list holds the filter.
                                    Dim combos = AllControls(dialog).OfType(Of ComboBox)().Where(Function(c) c.GetType() Is GetType(ComboBox)).ToList()
                                    Dim nameBox = combos.First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                                    shownName = nameBox.Text
                                    filter = combos.First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDownList).Text
                                    nameBox.Text = newPath
                                    ' Clicking the dialog's accept button returns control to the
                                    ' button's click handler, which then copies the chosen path
                                    ' into the box.
                                    CType(dialog.AcceptButton, Button).PerformClick()
                                End Sub)
        Driver.Find(Of Button)(form, buttonName).PerformClick()
        ' The dialog opens showing only the file name of the path already in the box.
        Assert.That(shownName, [Is].EqualTo("old.csv"))
        Assert.That(filter, Does.Contain("*.csv"))
        Assert.That(box.Text, [Is].EqualTo(newPath))

        ' Cancelling must leave the path that was chosen before in the box.
        Driver.AnswerNextDialog(Sub(dialog) CType(dialog.CancelButton, Button).PerformClick())
        Driver.Find(Of Button)(form, buttonName).PerformClick()
        Assert.That(box.Text, [Is].EqualTo(newPath))
        form.Dispose()
    End Sub

    ''' <summary>
    ''' Walks the control tree depth-first, yielding each control before its children.
    ''' </summary>
    Private Shared Iterator Function AllControls(parent As Control) As IEnumerable(Of Control)
        For Each child As Control In parent.Controls
            Yield child
            For Each grandChild In AllControls(child)
                Yield grandChild
            Next
        Next
    End Function
End Class
