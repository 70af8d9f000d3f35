''' <summary>
''' Dialog that collects a size filter: a smaller-than or greater-than operator plus a width and a
''' height. The accepted values sit in three fields apart from the controls. Load copies them into
''' the controls, and FormClosing copies the controls back only when the result is OK, so any other
''' close keeps the earlier values.
''' </summary>
Public Class CleanUpDimensionsForm

#Region "Properties"

    Private _acceptedMatchOperator As DimensionMatchOperator
    Public ReadOnly Property AcceptedMatchOperator As DimensionMatchOperator
        Get
            Return _acceptedMatchOperator
        End Get
    End Property

    Private _acceptedWidth As Int32
    Public ReadOnly Property AcceptedWidth As Int32
        Get
            Return _acceptedWidth
        End Get
    End Property

    Private _acceptedHeight As Int32
    Public ReadOnly Property AcceptedHeight As Int32
        Get
            Return _acceptedHeight
        End Get
    End Property

#End Region

#Region "Constructors"

    Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        MatchOperatorComboBox.Items.Clear()
        MatchOperatorComboBox.Items.Add("Smaller than")
        MatchOperatorComboBox.Items.Add("Greater than")
        MatchOperatorComboBox.SelectedIndex = 0
        ' Seeds the fields so the first Load has values to restore; Int32.Parse here needs both
        ' boxes to start with whole-number text.
        StoreAcceptedDialogValues()
    End Sub

#End Region

#Region "Methods"

    Sub StoreAcceptedDialogValues()
        ' Combo index plus one picks the enum member, so index 0 (Smaller than) gives value 1 and
        ' index 1 gives value 2; the item order added in New must match this.
        _acceptedMatchOperator = CType(MatchOperatorComboBox.SelectedIndex + 1, DimensionMatchOperator)
        ' Parse throws on text that is no Int32; UpdateControls keeps OK disabled while either box
        ' holds such text, as a pasted word, a fraction or a number too large.
        _acceptedWidth = Int32.Parse(WidthTextBox.Text)
        _acceptedHeight = Int32.Parse(HeightTextBox.Text)
    End Sub

    Sub RestoreAcceptedDialogValues()
        ' Reverses that mapping, so value 2 goes back to index 1.
        MatchOperatorComboBox.SelectedIndex = CInt(_acceptedMatchOperator) - 1
        WidthTextBox.Text = _acceptedWidth.ToString
        HeightTextBox.Text = _acceptedHeight.ToString
    End Sub

    Sub UpdateControls()
        ' TryParse with Nothing only tests the text; an empty box fails, so OK stays disabled
        ' until both boxes hold an Int32.
        AcceptDialogButton.Enabled = Int32.TryParse(WidthTextBox.Text, Nothing) AndAlso Int32.TryParse(HeightTextBox.Text, Nothing)
    End Sub

#End Region

#Region "Event Handlers"

    Private Sub CleanUpDimensionsForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        RestoreAcceptedDialogValues()
        UpdateControls()
    End Sub

    Private Sub WidthTextBox_KeyPress(sender As Object, e As KeyPressEventArgs) Handles WidthTextBox.KeyPress
        ' Drops printable keys that are not digits, while Backspace and other control keys still
        ' pass; pasted text skips this check, and TextChanged covers it.
        If (Not Char.IsControl(e.KeyChar) AndAlso Not Char.IsNumber(e.KeyChar)) Then
            e.Handled = True
        End If
    End Sub

    Private Sub WidthTextBox_TextChanged(sender As Object, e As EventArgs) Handles WidthTextBox.TextChanged
        UpdateControls()
    End Sub

    Private Sub HeightTextBox_KeyPress(sender As Object, e As KeyPressEventArgs) Handles HeightTextBox.KeyPress
        If (Not Char.IsControl(e.KeyChar) AndAlso Not Char.IsNumber(e.KeyChar)) Then
            e.Handled = True
        End If
    End Sub

    Private Sub HeightTextBox_TextChanged(sender As Object, e As EventArgs) Handles HeightTextBox.TextChanged
        UpdateControls()
    End Sub

    Private Sub AcceptDialogButton_Click(sender As Object, e As EventArgs) Handles AcceptDialogButton.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub CancelDialogButton_Click(sender As Object, e As EventArgs) Handles CancelDialogButton.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub CleanUpDimensionsForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Runs on every way of closing, so storing only on OK leaves the fields untouched after
        ' Cancel or the close box.
        If (Me.DialogResult = System.Windows.Forms.DialogResult.OK) Then StoreAcceptedDialogValues()
    End Sub

#End Region

End Class
