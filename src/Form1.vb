' Builds a random password from character sets picked with checkboxes, each mirrored by a menu
' item, at a length set by a slider. Paired handlers keep every checkbox and its menu item in
' step: a checkbox change copies its state to the menu item, and a menu click flips the checkbox.
' On generate, the selected sets are joined into one pool. Each character is then drawn from the
' pool through RandomIndex, which uses a cryptographic generator so that every pool position is
' equally likely.
Partial Public Class Form1

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        Me.Close()

    End Sub

    Private Sub TB_NUMBER_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_NUMBER.Scroll

        ' Refreshes the label on each slider move so it always shows the length the next password
        ' will have.
        Me.LB_SD_OUT.Text = "Password Lenth: " & Me.TB_NUMBER.Value

    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.LB_SD_OUT.Text = "Password Lenth: " & Me.TB_NUMBER.Value
    End Sub

    Private Sub CB_UPER_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_UPER.CheckedChanged
        Me.MU_CB_UPER.Checked = Me.CB_UPER.Checked

    End Sub

    Private Sub MU_CB_UPER_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MU_CB_UPER.Click
        ' Negating the menu item's current state flips the checkbox, and the CheckedChanged
        ' handler then copies the new state back to the menu item.
        Me.CB_UPER.Checked = Not Me.MU_CB_UPER.Checked

    End Sub

    Private Sub CB_LOWER_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_LOWER.CheckedChanged
        Me.MU_CB_lower.Checked = Me.CB_LOWER.Checked

    End Sub

    Private Sub MU_CB_lower_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MU_CB_lower.Click
        Me.CB_LOWER.Checked = Not Me.MU_CB_lower.Checked

    End Sub

    Private Sub MU_CB_number_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MU_CB_number.Click
        Me.CB_NUMBER.Checked = Not Me.MU_CB_number.Checked
    End Sub

    Private Sub CB_NUMBER_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_NUMBER.CheckedChanged
        Me.MU_CB_number.Checked = Me.CB_NUMBER.Checked

    End Sub

    Private Sub CMD_PASSWORD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMD_PASSWORD.Click

        ' Only an empty selection is rejected here; custom checked with an empty text box still
        ' passes and yields an empty password.
        If Me.CB_UPER.Checked = False And Me.CB_LOWER.Checked = False And Me.CB_NUMBER.Checked = False And Me.CB_custom.Checked = False And Me.CB_Special.Checked = False Then
            MsgBox("you must pick one of the Options.")
        Else

            Dim PASSWORD As String
            Dim vc As String
            PASSWORD = ""
            vc = ""
            ' Sets are appended in a fixed order, so duplicate characters, such as custom text
            ' that repeats a set, appear more than once in the pool and are drawn more often.
            If Me.CB_UPER.Checked = True Then
                vc = vc + "ABCDEFGHIJKLMNOPQRSTUVWXYZ"
            End If
            If Me.CB_LOWER.Checked = True Then
                vc = vc + "abcdefghijklmnopqrstuvwxyz"
            End If
            If Me.CB_NUMBER.Checked = True Then
                vc = vc + "0123456789"
            End If
            If Me.CB_Special.Checked = True Then
                vc = vc + "!@#$%^&*"
            End If
            If Me.CB_custom.Checked = True Then
                vc = vc + Me.TXT_CUSTOM.Text
            End If
            Dim i As Integer
            Using rng As New System.Security.Cryptography.RNGCryptoServiceProvider()
                ' Draws one character per slider unit; a slider value of zero runs no iterations
                ' and leaves the password empty.
                For i = 1 To Me.TB_NUMBER.Value
                    ' Guards against an empty pool, which would make RandomIndex divide by zero.
                    If vc.Length > 0 Then
                        ' RandomIndex returns a zero-based index, and Mid is one-based, hence the
                        ' +1.
                        PASSWORD = PASSWORD + Mid(vc, RandomIndex(rng, vc.Length) + 1, 1)
                    End If
                Next
            End Using
            Me.PW_OUTPUT.Text = PASSWORD
        End If
    End Sub

    Private Function RandomIndex(ByVal rng As System.Security.Cryptography.RandomNumberGenerator, ByVal count As Integer) As Integer
        Dim buffer(3) As Byte
        ' Rejection sampling removes modulo bias; count must be positive. For count 62, 4294967295
        ' Mod 62 is 3, so limit is 4294967292. That is exactly 69273666 × 62, so each index is hit
        ' equally often.
        Dim limit As UInteger = UInteger.MaxValue - (UInteger.MaxValue Mod CUInt(count))
        Dim value As UInteger
        Do
            rng.GetBytes(buffer)
            value = BitConverter.ToUInt32(buffer, 0)
        Loop While value >= limit
        Return CInt(value Mod CUInt(count))
    End Function

    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter

    End Sub

    Private Sub CB_custom_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_custom.CheckedChanged
        Me.MU_CB_custom.Checked = Me.CB_custom.Checked
        ' Resyncs the menu items before the branch below changes the checkboxes, whose own
        ' handlers resync them again.
        Me.MU_CB_UPER.Checked = Me.CB_UPER.Checked
        Me.MU_CB_lower.Checked = Me.CB_LOWER.Checked
        Me.MU_CB_number.Checked = Me.CB_NUMBER.Checked

        If Me.CB_custom.Checked = True Then

            Me.TXT_CUSTOM.Enabled = True
            ' Custom mode disables and clears upper, lower and number, but leaves special
            ' available to combine with the custom characters.
            Me.CB_UPER.Enabled = False
            Me.CB_LOWER.Enabled = False
            Me.CB_NUMBER.Enabled = False
            Me.CB_UPER.Checked = False
            Me.CB_LOWER.Checked = False
            Me.CB_NUMBER.Checked = False
        Else

            Me.CB_UPER.Enabled = True
            Me.CB_LOWER.Enabled = True
            Me.CB_NUMBER.Enabled = True
            Me.TXT_CUSTOM.Enabled = False
            ' Clears the custom text on leaving custom mode, so it is not reused when custom is
            ' checked again.
            Me.TXT_CUSTOM.Text = ""
        End If
    End Sub

    Private Sub TIMER_CUSTOM_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub MU_CB_custom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MU_CB_custom.Click
        Me.CB_custom.Checked = Not Me.MU_CB_custom.Checked

    End Sub

    Private Sub CB_Special_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_Special.CheckedChanged
        Me.MenuItem6.Checked = Me.CB_Special.Checked
    End Sub

    Private Sub MenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem6.Click
        Me.CB_Special.Checked = Not Me.MenuItem6.Checked
    End Sub

    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        MsgBox("Pick the characters with the checkboxes or the Options menu; custom takes your own characters." & vbCrLf & _
            "Set the length with the slider and press ""Generator Pasword""." & vbCrLf & _
            "The password appears at the top.")
    End Sub
End Class
