''' <summary>
''' Implements a 64-bit integer calculator window in which each of two operands and a shift or power
''' parameter can be typed in decimal, hexadecimal or binary, with the other boxes for the same
''' value kept in step. Each TextChanged handler acts only for the focused box, so its own writes to
''' sibling boxes do not start a second parse. After a value is stored in its field, oper reads the
''' operation chosen in cmbOper and writes the result in all three bases. cmbOper's handler enables
''' only the inputs that operation reads. Parse and arithmetic exceptions are caught, and their
''' message is shown in lblStatus instead of a result.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Operand values that were last parsed without error. They start at 0 and keep their value
    ''' when new text fails to parse.
    ''' </summary>
    Private valOp1 As ULong
    Private valOp2 As ULong
    ''' <summary>
    ''' Shift count for OpShl and OpShr, and exponent for OpPow.
    ''' </summary>
    Private valParam As ULong

    Private operNames As OperatorNames


    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This must exist before oper or cmbOper's handler runs, because both compare against its
        ' strings.
        operNames = New OperatorNames

        ' Items are added in this order and none is selected. Until the user picks one, oper's
        ' read of SelectedItem throws and the message goes to lblStatus.
        cmbOper.Items.Add(operNames.OpNot)
        cmbOper.Items.Add(operNames.OpAnd)
        cmbOper.Items.Add(operNames.OpOr)
        cmbOper.Items.Add(operNames.OpXor)
        cmbOper.Items.Add(operNames.OpShl)
        cmbOper.Items.Add(operNames.OpShr)
        cmbOper.Items.Add(operNames.OpAdd)
        cmbOper.Items.Add(operNames.OpSub)
        cmbOper.Items.Add(operNames.OpMul)
        cmbOper.Items.Add(operNames.OpDiv)
        cmbOper.Items.Add(operNames.OpPow)
    End Sub


    Private Sub OnTextChangedOp1Hex(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOp1Hex.TextChanged
        Dim txt As TextBox
        txt = sender
        ' Only the box the user is typing in reacts. The writes to txtOp1Dec and txtOp1Bin below
        ' raise their TextChanged too, but those boxes are not focused, so no update loop forms.
        If txt.Focused = True Then
            Try
                ' This strips the group spaces that GroupDigits inserts, so the text can be
                ' parsed again. Empty or invalid text throws, and valOp1 keeps its previous value.
                Dim hexStr As String = txt.Text.Replace(" ", "")
                valOp1 = Convert.ToUInt64(hexStr, 16)

                txtOp1Dec.Text = valOp1.ToString
                ' CLng is a checked conversion. A value above Long.MaxValue, such as
                ' FFFFFFFFFFFFFFFF, throws here after valOp1 and the decimal box are already
                ' updated, so oper is not reached.
                txtOp1Bin.Text = GroupDigits(Convert.ToString(CLng(valOp1), 2))
                lblStatus.Text = ""
                oper()
                ' Regrouping changes the typed text and raises TextChanged on this still-focused
                ' box again. That pass parses the same digits, so the value does not change.
                txt.Text = GroupDigits(hexStr)
                ' Setting Text moves the caret to the start, so it is put back at the end for
                ' further typing.
                txt.SelectionStart = txtOp1Hex.Text.Length
            Catch ex As Exception
                lblStatus.Text = ex.Message
            End Try
        End If
    End Sub


    Private Sub OnTextChangedOp1Bin(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOp1Bin.TextChanged
        Dim txt As TextBox
        txt = sender
        If txt.Focused = True Then
            Try
                Dim binStr As String = txt.Text.Replace(" ", "")

                ' This follows the hex handler with base 2. For example, "1010 1" strips to
                ' "10101" = 21 and regroups as "0001 0101".
                valOp1 = Convert.ToUInt64(binStr, 2)

                txtOp1Dec.Text = valOp1.ToString
                txtOp1Hex.Text = GroupDigits(Convert.ToString(CLng(valOp1), 16))
                lblStatus.Text = ""
                oper()
                txt.Text = GroupDigits(binStr)
                txt.SelectionStart = txtOp1Bin.Text.Length
            Catch ex As Exception
                lblStatus.Text = ex.Message
            End Try
        End If
    End Sub

    Private Sub OnTextChangedOp1Dec(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOp1Dec.TextChanged
        Dim txt As TextBox
        txt = sender
        If txt.Focused = True Then
            Try
                ' CUInt limits decimal entry to 0..4294967295, which is narrower than the hex and
                ' binary boxes. Larger, negative, empty or non-numeric text throws, and valOp1
                ' stays unchanged.
                valOp1 = CUInt(txt.Text)
                ' The decimal box itself is not rewritten, so it keeps the text as typed.
                txtOp1Hex.Text = GroupDigits(Convert.ToString(CLng(valOp1), 16))
                txtOp1Bin.Text = GroupDigits(Convert.ToString(CLng(valOp1), 2))
                lblStatus.Text = ""
                oper()
            Catch ex As Exception
                lblStatus.Text = ex.Message
            End Try
        End If
    End Sub

    Private Sub OnTextChangedOp2Hex(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOp2Hex.TextChanged
        Dim txt As TextBox
        txt = sender
        If txt.Focused = True Then
            Try
                Dim hexStr As String = txt.Text.Replace(" ", "")
                ' This mirrors the valOp1 hex handler for the second operand, with the same
                ' re-entry and caret handling.
                valOp2 = Convert.ToUInt64(hexStr, 16)
                txtOp2Dec.Text = valOp2.ToString
                txtOp2Bin.Text = GroupDigits(Convert.ToString(CLng(valOp2), 2))
                lblStatus.Text = ""
                oper()
                txt.Text = GroupDigits(hexStr)
                txt.SelectionStart = txtOp2Hex.Text.Length
            Catch ex As Exception
                lblStatus.Text = ex.Message
            End Try
        End If
    End Sub

    Private Sub OnTextChangedOp2Bin(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOp2Bin.TextChanged
        Dim txt As TextBox
        txt = sender
        If txt.Focused = True Then
            Try
                Dim binStr As String = txt.Text.Replace(" ", "")

                valOp2 = Convert.ToUInt64(binStr, 2)

                txtOp2Dec.Text = valOp2.ToString
                txtOp2Hex.Text = GroupDigits(Convert.ToString(CLng(valOp2), 16))
                lblStatus.Text = ""
                oper()
                txt.Text = GroupDigits(binStr)
                txt.SelectionStart = txtOp2Bin.Text.Length
            Catch ex As Exception
                lblStatus.Text = ex.Message
            End Try
        End If
    End Sub

    Private Sub OnTextChangedOp2Dec(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOp2Dec.TextChanged
        Dim txt As TextBox
        txt = sender
        If txt.Focused = True Then
            Try
                ' The same UInteger range limit applies as in the valOp1 decimal box.
                valOp2 = CUInt(txt.Text)
                txtOp2Hex.Text = GroupDigits(Convert.ToString(CLng(valOp2), 16))
                txtOp2Bin.Text = GroupDigits(Convert.ToString(CLng(valOp2), 2))
                lblStatus.Text = ""
                oper()
            Catch ex As Exception
                lblStatus.Text = ex.Message
            End Try
        End If
    End Sub

    Private Sub cmbOper_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbOper.SelectedIndexChanged
        Dim selectedItem As String

        selectedItem = cmbOper.SelectedItem.ToString

        ' NOT reads only valOp1. Shifts and power read valOp1 and valParam, and the other
        ' operations read both operands. Disabled boxes and their fields keep their last values.
        If selectedItem = operNames.OpNot Then
            txtOp2Dec.Enabled = False
            txtOp2Hex.Enabled = False
            txtOp2Bin.Enabled = False
            txtParamDec.Enabled = False
            txtParamHex.Enabled = False
        ElseIf selectedItem = operNames.OpShl OrElse selectedItem = operNames.OpShr OrElse selectedItem = operNames.OpPow Then
            txtOp2Dec.Enabled = False
            txtOp2Hex.Enabled = False
            txtOp2Bin.Enabled = False
            txtParamDec.Enabled = True
            txtParamHex.Enabled = True
        Else
            txtOp2Dec.Enabled = True
            txtOp2Hex.Enabled = True
            txtOp2Bin.Enabled = True
            txtParamDec.Enabled = False
            txtParamHex.Enabled = False
        End If
        ' This recomputes at once, so the result matches the new operation without further typing.
        oper()
    End Sub

    Private Sub OnTextChangedParam(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtParamDec.TextChanged, txtParamHex.TextChanged
        Try
            ' Both boxes share this handler, so the focused box is the source even when the event
            ' came from the other one. Writing txtParamHex while typing in txtParamDec reruns the
            ' decimal branch on unchanged text.
            If txtParamDec.Focused = True Then
                valParam = CUInt(txtParamDec.Text)
                txtParamHex.Text = GroupDigits(Convert.ToString(CLng(valParam), 16))
            ElseIf txtParamHex.Focused = True Then
                valParam = Convert.ToUInt64(txtParamHex.Text.Replace(" ", ""), 16)
                ' The hex text is regrouped from the parsed value, not from the typed digits. For
                ' example, "00000 1F" becomes 31 and then "001F".
                txtParamHex.Text = GroupDigits(Convert.ToString(CLng(valParam), 16))
                txtParamHex.SelectionStart = txtParamHex.Text.Length
                txtParamDec.Text = valParam.ToString
            End If
            lblStatus.Text = ""
            oper()
        Catch ex As Exception
            lblStatus.Text = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Example: "00101101" trims to "101101". That gives extra = 2 and width = 8, and the padded
    ''' text is "00101101". Spaces go in every 5 characters counting from the end, so earlier
    ''' inserts do not shift later positions. After Trim the result is "0010 1101". Zero keeps one
    ''' digit and returns "0000".
    ''' </summary>
    Private Function GroupDigits(ByVal data As String) As String
        Dim str As String
        Dim t, extra, len, width As Integer
        str = data.TrimStart(New Char() {"0"c})
        If str = "" Then str = "0"

        ' There is one group for each started run of four digits: 5 digits give extra = 2 and
        ' width = 8.
        extra = CInt(Math.Ceiling(str.Length / 4))
        width = 4 * extra
        str = str.PadLeft(width, "0"c)

        ' len is the final length with one space per group, for example 8 + 2 = 10. When t reaches
        ' it, the last insert lands at index 0, ahead of the first group.
        len = str.Length + extra

        t = 0
        While t <= len
            str = str.Insert(str.Length - t, " ")
            t = t + 5
        End While

        ' Convert.ToString emits lowercase hex letters, so ToUpper gives output such as "00FF".
        ' Binary digits are unaffected.
        Return str.Trim.ToUpper
    End Function

    Private Sub oper()
        ' result starts at 0. Each branch below sets it and jumps to mostrar, so at most one
        ' operation runs.
        Dim result As Long
        Try


            ' Operations are matched as strings, so the combo items and OperatorNames must hold
            ' identical text.
            Dim selectedItem As String = cmbOper.SelectedItem.ToString


            If selectedItem = operNames.OpNot Then
                ' This is bitwise over all 64 bits: 5 gives -6, shown in hex as FFFF FFFF FFFF
                ' FFFA.
                result = Not CLng(valOp1)
                GoTo mostrar
            End If

            If selectedItem = operNames.OpAnd Then
                result = CLng(valOp1) And CLng(valOp2)
                GoTo mostrar
            End If

            If selectedItem = operNames.OpOr Then
                result = CLng(valOp1) Or CLng(valOp2)
                GoTo mostrar
            End If

            If selectedItem = operNames.OpXor Then
                result = CLng(valOp1) Xor CLng(valOp2)
                GoTo mostrar
            End If

            If selectedItem = operNames.OpShl Then
                ' CInt makes a valParam above Integer.MaxValue throw. Visual Basic masks a Long
                ' shift count to its low 6 bits, so shifting by 65 equals shifting by 1. Bits
                ' moved past bit 63 are lost, and the result can turn negative.
                result = CLng(valOp1) << CInt(valParam)
                GoTo mostrar
            End If

            If selectedItem = operNames.OpShr Then
                ' valOp1 reaches here only as a non-negative Long, since CLng throws above
                ' Long.MaxValue, so zeros shift in from the left.
                result = CLng(valOp1) >> CInt(valParam)
                GoTo mostrar
            End If

            If selectedItem = operNames.OpAdd Then
                ' The sum is formed as ULong and converted to Long on assignment. A ULong
                ' overflow, or a sum above Long.MaxValue, throws into the Catch.
                result = valOp1 + valOp2
                GoTo mostrar
            End If

            If selectedItem = operNames.OpSub Then
                ' The difference is signed: 3 - 5 gives -2, shown in hex as FFFF FFFF FFFF FFFE.
                result = CLng(valOp1) - CLng(valOp2)
                GoTo mostrar
            End If

            If selectedItem = operNames.OpMul Then
                ' As with addition, a product that overflows ULong or exceeds Long.MaxValue
                ' throws.
                result = valOp1 * valOp2
                GoTo mostrar
            End If

            If selectedItem = operNames.OpDiv Then
                ' Integer division truncates, for example 7 \ 2 = 3. A zero valOp2 throws
                ' DivideByZeroException.
                result = CLng(valOp1) \ CLng(valOp2)
                GoTo mostrar
            End If

            If selectedItem = operNames.OpPow Then
                ' ^ works in Double and is rounded on conversion to Long, so results above 2^53
                ' may not be exact. For example, 2 ^ 10 = 1024, while results above Long.MaxValue
                ' throw.
                result = valOp1 ^ valParam
                GoTo mostrar
            End If

mostrar:
            txtResDec.Text = result.ToString
            ' Negative results are written as 64-bit two's complement, so hex shows 16 digits and
            ' binary shows 64.
            txtResHex.Text = GroupDigits(Convert.ToString(result, 16))
            txtResBin.Text = GroupDigits(Convert.ToString(result, 2))

            lblStatus.Text = ""
        Catch ex As Exception
            ' On any failure the result boxes keep their previous values.
            lblStatus.Text = ex.Message
        End Try
    End Sub

    Private Sub lblHelp_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        ' The help page opens only after the user confirms. A failure to start it is shown in
        ' lblStatus.
        If MessageBox.Show("Leave this program?", "Close?", MessageBoxButtons.YesNo) = DialogResult.Yes Then
            Try

                Process.Start("https://help.example/")
            Catch ex As Exception
                lblStatus.Text = ex.Message
            End Try
        End If
    End Sub

    ''' <summary>
    ''' These names serve both as combo items and as the keys that oper and
    ''' cmbOper_SelectedIndexChanged compare against, so editing one string affects both.
    ''' </summary>
    Private Class OperatorNames
        Public ReadOnly OpNot As String = "OP_NOT"
        Public ReadOnly OpAnd As String = "OP_AND"
        Public ReadOnly OpOr As String = "OP_OR"
        Public ReadOnly OpXor As String = "OP_XOR"
        Public ReadOnly OpShl As String = "OP_SHL"
        Public ReadOnly OpShr As String = "OP_SHR"
        Public ReadOnly OpAdd As String = "OP_ADD"
        Public ReadOnly OpSub As String = "OP_SUB"
        Public ReadOnly OpMul As String = "OP_MUL"
        Public ReadOnly OpDiv As String = "OP_DIV"
        Public ReadOnly OpPow As String = "OP_POW"
    End Class
End Class
