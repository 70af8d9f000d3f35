''' <summary>
''' Dialog that lists the hosts passed to the constructor as checkable items together with an Equal
''' or Not Equal operator. A snapshot of the operator and the checked hosts is taken in the
''' constructor and again whenever the form closes with OK. Every Load puts that snapshot back on
''' the controls, so a Cancel or close box discards unsaved edits when the instance is reopened.
''' </summary>
Public Class CleanUpHostsForm

    Private _hosts() As String
    Private _acceptedMatchOperator As MatchOperator
    Private _acceptedHosts() As String

    Public ReadOnly Property AcceptedMatchOperator() As MatchOperator
        Get
            Return _acceptedMatchOperator
        End Get
    End Property

    Public ReadOnly Property AcceptedHosts() As String()
        Get
            Return _acceptedHosts
        End Get
    End Property

    Public Sub New(hosts() As String)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _hosts = hosts

        MatchOperatorComboBox.Items.Clear()
        MatchOperatorComboBox.Items.Add("Equal")
        MatchOperatorComboBox.Items.Add("Not Equal")
        MatchOperatorComboBox.SelectedIndex = 0

        HostCheckedListBox.Items.Clear()

        For Each host As String In _hosts
            HostCheckedListBox.Items.Add(host)
        Next host

        StoreAcceptedDialogValues()
    End Sub

    Public Sub StoreAcceptedDialogValues()
        Dim hosts As New List(Of String)
        ' Index 0 (Equal) is kept as 1 and index 1 (Not Equal) as 2; the restore step subtracts
        ' one to get the index back.
        _acceptedMatchOperator = MatchOperatorComboBox.SelectedIndex + 1

        For Each checkedItemString As String In HostCheckedListBox.CheckedItems
            hosts.Add(checkedItemString)

        Next checkedItemString
        _acceptedHosts = hosts.ToArray()
    End Sub

    Public Sub RestoreAcceptedDialogValues()
        MatchOperatorComboBox.SelectedIndex = _acceptedMatchOperator - 1
        For i As Integer = 0 To HostCheckedListBox.Items.Count - 1
            ' With nothing accepted, every host is unchecked; otherwise a host is checked only if
            ' an equal string is in the accepted array.
            If _acceptedHosts.Count > 0 AndAlso Array.IndexOf(_acceptedHosts, HostCheckedListBox.Items(i)) <> -1 Then
                HostCheckedListBox.SetItemChecked(i, True)
            Else
                HostCheckedListBox.SetItemChecked(i, False)
            End If
        Next i
    End Sub

    Private Sub CleanUpHostsForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        RestoreAcceptedDialogValues()
    End Sub

    Private Sub UiUpdateTimer_Tick(sender As Object, e As EventArgs) Handles UiUpdateTimer.Tick
        ' A timer rechecks this, keeping OK disabled until at least one host is checked.
        AcceptDialogButton.Enabled = HostCheckedListBox.CheckedItems.Count > 0
    End Sub

    Private Sub AcceptDialogButton_Click(sender As Object, e As EventArgs) Handles AcceptDialogButton.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub CancelDialogButton_Click(sender As Object, e As EventArgs) Handles CancelDialogButton.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub CleanUpHostsForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Only an OK close updates the snapshot, so the caller reads the previous accepted values
        ' after a Cancel.
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then StoreAcceptedDialogValues()
    End Sub
End Class
