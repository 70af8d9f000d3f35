''' <summary>
''' Dialog that lets the user check hosts... no, extensions from the list given to the constructor
''' and pick an Equal or Not Equal operator. The choices are copied into the accepted fields only
''' when the form closes with OK, and each Load copies them back onto the controls, so changes left
''' by Cancel or the close box are undone the next time the same instance is shown. The constructor
''' stores once so the accepted fields start as Equal with an empty array before the first Load
''' reads them.
''' </summary>
Public Class CleanUpExtensionsForm

    Private _extensions() As String
    Private _acceptedMatchOperator As MatchOperator
    Private _acceptedExtensions() As String

    Public ReadOnly Property AcceptedMatchOperator() As MatchOperator
        Get
            Return _acceptedMatchOperator
        End Get
    End Property

    Public ReadOnly Property AcceptedExtensions() As String()
        Get
            Return _acceptedExtensions
        End Get
    End Property

    Public Sub New(extensions() As String)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _extensions = extensions

        MatchOperatorComboBox.Items.Clear()
        MatchOperatorComboBox.Items.Add("Equal")
        MatchOperatorComboBox.Items.Add("Not Equal")
        MatchOperatorComboBox.SelectedIndex = 0

        ExtensionCheckedListBox.Items.Clear()

        For Each extension As String In _extensions
            ExtensionCheckedListBox.Items.Add(extension)
        Next extension

        StoreAcceptedDialogValues()
    End Sub

    Public Sub StoreAcceptedDialogValues()
        Dim extensions As New List(Of String)
        ' The combo index is shifted by one here and back in the restore step: Equal at index 0 is
        ' kept as 1, Not Equal at index 1 as 2.
        _acceptedMatchOperator = MatchOperatorComboBox.SelectedIndex + 1

        For Each checkedItemString As String In ExtensionCheckedListBox.CheckedItems
            extensions.Add(checkedItemString)

        Next checkedItemString
        _acceptedExtensions = extensions.ToArray()
    End Sub

    Public Sub RestoreAcceptedDialogValues()
        MatchOperatorComboBox.SelectedIndex = _acceptedMatchOperator - 1
        For i As Integer = 0 To ExtensionCheckedListBox.Items.Count - 1
            ' Array.IndexOf matches each list item against the accepted strings by equality, so
            ' only items that were checked at the last OK get checked again and all others are
            ' cleared.
            If _acceptedExtensions.Count > 0 AndAlso Array.IndexOf(_acceptedExtensions, ExtensionCheckedListBox.Items(i)) <> -1 Then
                ExtensionCheckedListBox.SetItemChecked(i, True)
            Else
                ExtensionCheckedListBox.SetItemChecked(i, False)
            End If
        Next i
    End Sub

    Private Sub CleanUpExtensionsForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        RestoreAcceptedDialogValues()
    End Sub

    Private Sub UiUpdateTimer_Tick(sender As Object, e As EventArgs) Handles UiUpdateTimer.Tick
        ' Polled on each tick, so OK stays disabled while no extension is checked.
        AcceptDialogButton.Enabled = ExtensionCheckedListBox.CheckedItems.Count > 0
    End Sub

    Private Sub AcceptDialogButton_Click(sender As Object, e As EventArgs) Handles AcceptDialogButton.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub CancelDialogButton_Click(sender As Object, e As EventArgs) Handles CancelDialogButton.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub CleanUpExtensionsForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then StoreAcceptedDialogValues()
    End Sub
End Class
