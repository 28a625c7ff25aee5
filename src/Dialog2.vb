''' <summary>
''' A dialog builds one request sentence from an expression number, an expression text and an
''' action, and shows the sentence live while the user edits. Load restores the saved position,
''' resets the inputs and fills the number list. Each input change calls IraiBunHyoji to rebuild the
''' preview. The buttons record in ResultJudge how the dialog is being closed, and Closing reads it
''' to decide what goes into WindowCommand. Closed stores the position so the next Load opens the
''' dialog in the same place.
''' </summary>
Public Class Dialog2
    ''' <summary>
    ''' Close reason read by Closing: "OK" is set by the OK button, "Clear" by ClearButton, and
    ''' "kakusan" is the default.
    ''' </summary>
    Private ResultJudge As String

    Private Sub Dialog2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Left = DB2Left
        Me.Top = DB2Top
        ' Reset on every Load, so a close not started by OK sends "隠さん" rather than the preview.
        ResultJudge = "kakusan"

        ShikiBanComboBox.Text = ""
        IraiShikiTextBox.Text = ""
        IraiNaiyoComboBox.Text = ""
        IraiBunLabel.Text = "[]式"
        ShikiHyojiLabel.Text = "式"


        ShikiBanComboBox.Items.Clear()
        Dim ComboCount As Integer
        ' Adds items "1" through MaxShikiNo-1 and then a blank one, so choosing the blank empties
        ' the number. For example, MaxShikiNo = 4 gives "1", "2", "3" and "".
        For ComboCount = 1 To MaxShikiNo - 1
            ShikiBanComboBox.Items.Add(ComboCount.ToString)
        Next
        ShikiBanComboBox.Items.Add("")
        ShikiBanComboBox.EndUpdate()
        ' Mono closes as soon as a clicked button sets DialogResult, before its Click runs, so
        ' ClearButton holds none and ClearButton_Click asks for Cancel once "Clear" is set.
        ClearButton.DialogResult = System.Windows.Forms.DialogResult.None

        ' Puts the cursor in the number box so typing starts there.
        Me.Focus()
        ShikiBanComboBox.Select()
    End Sub
    Private Sub Dialog2_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        ' Read back by the next Load.
        DB2Left = Me.Left
        DB2Top = Me.Top
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Must be set before Close, because Closing runs during Close and copies the preview only
        ' for "OK".
        ResultJudge = "OK"
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub


    Private Sub ShikiBanComboBox_Selected(ByVal sender As Object, ByVal e As System.EventArgs) Handles ShikiBanComboBox.SelectedIndexChanged

    End Sub


    Private Sub ShikiBanComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShikiBanComboBox.SelectedIndexChanged
        IraiBunHyoji()
    End Sub

    Private Sub IraiShikiTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IraiShikiTextBox.TextChanged
        IraiBunHyoji()
    End Sub
    Private Sub IraiNaiyoComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IraiNaiyoComboBox.SelectedIndexChanged
        IraiBunHyoji()
    End Sub
    Private Sub ShikiHyojiLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShikiHyojiLabel.Click

    End Sub
    ''' <summary>
    ''' Shows all three inputs first. The action text then picks the particle shown after 式 and
    ''' which inputs to hide. For example, number "2", text "x" and action "を足す。" give "[2]式にxを足す。".
    ''' </summary>
    Private Sub IraiBunHyoji()
        ShikiBanComboBox.Visible = True
        ShikiHyojiLabel.Visible = True
        IraiShikiTextBox.Visible = True

        Select Case IraiNaiyoComboBox.Text
            Case "を足す。", "を掛ける。"
                ShikiHyojiLabel.Text = "式に"
                IraiBunLabel.Text = "[" & ShikiBanComboBox.Text & "]" & ShikiHyojiLabel.Text & IraiShikiTextBox.Text & IraiNaiyoComboBox.Text
            Case "を引く。"
                ShikiHyojiLabel.Text = "式から"
                IraiBunLabel.Text = "[" & ShikiBanComboBox.Text & "]" & ShikiHyojiLabel.Text & IraiShikiTextBox.Text & IraiNaiyoComboBox.Text
            Case "で割る。", "計算する。"
                ShikiHyojiLabel.Text = "式を"
                IraiBunLabel.Text = "[" & ShikiBanComboBox.Text & "]" & ShikiHyojiLabel.Text & IraiShikiTextBox.Text & IraiNaiyoComboBox.Text
            Case "を移項する。"
                ShikiHyojiLabel.Text = "式の"
                IraiBunLabel.Text = "[" & ShikiBanComboBox.Text & "]" & ShikiHyojiLabel.Text & IraiShikiTextBox.Text & IraiNaiyoComboBox.Text
            ' Leaves ShikiHyojiLabel as it was. The sentence ignores the hidden text box.
            Case "が解です。"
                IraiShikiTextBox.Visible = False
                IraiBunLabel.Text = "[" & ShikiBanComboBox.Text & "] 式" & IraiNaiyoComboBox.Text
            Case "を計算する。"
                ShikiHyojiLabel.Text = "式"
                IraiShikiTextBox.Visible = False
                IraiBunLabel.Text = "[" & ShikiBanComboBox.Text & "] 式" & IraiNaiyoComboBox.Text
            ' These actions stand alone as whole commands, so the preview is the action text alone
            ' and the other inputs are hidden.
            Case "不定です。", "不能です。", "list", "help", "exit", "auto_change", "隠さん"
                ShikiBanComboBox.Visible = False
                ShikiHyojiLabel.Visible = False
                IraiShikiTextBox.Visible = False
                IraiBunLabel.Text = IraiNaiyoComboBox.Text
            ' An empty or unlisted action keeps the previous particle and adds no action. After
            ' Clear, with text "x", this gives "[]式x".
            Case Else
                IraiBunLabel.Text = "[" & ShikiBanComboBox.Text & "]" & ShikiHyojiLabel.Text & IraiShikiTextBox.Text
        End Select
    End Sub
    Private Sub ClearButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearButton.Click
        ShikiBanComboBox.Text = ""
        IraiShikiTextBox.Text = ""
        IraiNaiyoComboBox.Text = ""
        ' Restores the values Load sets, so the preview matches the emptied inputs.
        ShikiHyojiLabel.Text = "式"
        IraiBunLabel.Text = "[]式"
        ShikiBanComboBox.Select()
        ResultJudge = "Clear"
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' ClearButton is also the CancelButton, so Clear and Esc close the form. Its click sets "Clear"
    ''' before it asks for the close, and "Clear" falls to Case Else, so the close is cancelled and
    ''' the dialog stays open. A later title-bar close then sends "隠さん".
    ''' </summary>
    Private Sub Dialog2_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Select Case ResultJudge
            Case "OK"
                WindowCommand = IraiBunLabel.Text
            Case "X", "kakusan"
                WindowCommand = "隠さん"
            Case Else
                e.Cancel = True
                ' Resetting here means the next close is no longer cancelled.
                ResultJudge = "kakusan"

        End Select
    End Sub

End Class
