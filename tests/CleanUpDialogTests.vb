''' <summary>
''' Drives the clean-up dialogs directly, without showing them, and checks two things: the
''' dimensions dialog keeps its accept button off while a box holds no Int32, and the extensions and
''' hosts dialogs bring back only the checks stored at the last accept.
''' </summary>
Public Class CleanUpDialogTests

    <Fact>
    Public Sub DimensionsDialogKeepsOkDisabledWhileABoxHoldsNoInt32()
        Using dialog As New CleanUpDimensionsForm()
            Assert.True(dialog.AcceptDialogButton.Enabled)
            ' These are all digits but exceed Int32.MaxValue (2147483647), so the value must still
            ' count as invalid.
            dialog.WidthTextBox.Text = "99999999999"
            Assert.False(dialog.AcceptDialogButton.Enabled)
            dialog.WidthTextBox.Text = "80"
            ' Width is valid again, so the button now depends on the height alone; ½ is one
            ' numeric character that still does not parse as an Int32.
            dialog.HeightTextBox.Text = "½"
            Assert.False(dialog.AcceptDialogButton.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ExtensionsAndHostsDialogsRestoreTheLastAcceptedChecksOnly()
        Using dialog As New CleanUpExtensionsForm({".gif", ".png"})
            ' The same helper serves both dialogs, given each dialog's list and its store and
            ' restore methods.
            AssertRestoreDropsUnacceptedChecks(dialog.ExtensionCheckedListBox, AddressOf dialog.StoreAcceptedDialogValues, AddressOf dialog.RestoreAcceptedDialogValues)
        End Using
        Using dialog As New CleanUpHostsForm({"127.0.0.1", "localhost"})
            AssertRestoreDropsUnacceptedChecks(dialog.HostCheckedListBox, AddressOf dialog.StoreAcceptedDialogValues, AddressOf dialog.RestoreAcceptedDialogValues)
        End Using
    End Sub

    ''' <summary>
    ''' Checks the first item and accepts, checks the second and cancels, then opens again as Load
    ''' does.
    ''' </summary>
    Private Shared Sub AssertRestoreDropsUnacceptedChecks(list As CheckedListBox, store As Action, restore As Action)
        list.SetItemChecked(0, True)
        store()
        list.SetItemChecked(1, True)
        ' Restore stands for the dialog opening again after the second check was cancelled.
        restore()
        ' Only the first item, checked before the store, may remain checked.
        Assert.Equal({list.Items(0)}, list.CheckedItems.Cast(Of Object)())
    End Sub
End Class
