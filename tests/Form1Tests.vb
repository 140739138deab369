''' <summary>
''' Each test opens Form1 as the program does and works it as a user does: the handlers react
''' only to the focused box, so a box is focused before its text is set.
''' </summary>
Public Class Form1Tests

    ''' <summary>
    ''' Shows the form and pumps pending messages so its load and show handlers have run before a
    ''' test touches the controls; the caller disposes the form through Using.
    ''' </summary>
    Private Shared Function Shown() As Form1
        Dim form As New Form1
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>
    ''' DoEvents lets the focus change be processed before it is checked. Setting Text afterwards
    ''' raises the change handler at once, and that handler only acts for the focused box.
    ''' </summary>
    Private Shared Sub Type(box As TextBox, text As String)
        box.Focus()
        Application.DoEvents()
        Assert.True(box.Focused, box.Name & " takes the focus")
        box.Text = text
    End Sub

    ''' <summary>
    ''' Find searches nested containers too. Single throws when no box or more than one box has the
    ''' name, so a renamed box fails the test rather than being skipped.
    ''' </summary>
    Private Shared Function Box(form As Form1, name As String) As TextBox
        Return CType(form.Controls.Find(name, True).Single(), TextBox)
    End Function

    <Fact>
    Public Sub Start_lists_the_eleven_operators_in_order()
        Using form = Shown()
            Assert.True(form.Visible)
            ' The comparison is by sequence, so the list order is part of what is checked, not
            ' just the set of items.
            Assert.Equal({"OP_NOT", "OP_AND", "OP_OR", "OP_XOR", "OP_SHL", "OP_SHR", "OP_ADD", "OP_SUB", "OP_MUL", "OP_DIV", "OP_POW"},
                         form.cmbOper.Items.Cast(Of String)())
        End Using
    End Sub

    <Theory>
    <InlineData("txtOp1")>
    <InlineData("txtOp2")>
    Public Sub Operand_boxes_follow_each_other(operand As String)
        Using form = Shown()
            ' Each name is built from the operand prefix and a suffix, e.g. "txtOp1" & "Hex" gives
            ' "txtOp1Hex".
            Dim dec = Box(form, operand & "Dec"), hex = Box(form, operand & "Hex"), bin = Box(form, operand & "Bin")
            form.cmbOper.SelectedItem = "OP_AND"

            ' 45 is 0x2D, or 101101 in binary. Hex is padded to four digits and binary to whole
            ' groups of four, giving "002D" and "0010 1101". An empty status means no error.
            Type(dec, "45")
            Assert.Equal({"002D", "0010 1101", ""}, {hex.Text, bin.Text, form.lblStatus.Text})
            ' Typing "ff" also rewrites the hex box itself to its padded form "00FF".
            Type(hex, "ff")
            Assert.Equal({"255", "1111 1111", "00FF"}, {dec.Text, bin.Text, hex.Text})
            ' Binary 1010 is 10, or 000A in hex. Four digits already fill one group, so the binary
            ' box keeps "1010".
            Type(bin, "1010")
            Assert.Equal({"10", "000A", "1010"}, {dec.Text, hex.Text, bin.Text})

            ' Text that does not parse as hex puts a message in the status bar and leaves the
            ' other boxes at their last value, 10.
            Type(hex, "xyz")
            Assert.NotEqual("", form.lblStatus.Text)
            Assert.Equal({"10", "1010"}, {dec.Text, bin.Text})
        End Using
    End Sub

    <Fact>
    Public Sub Operator_choice_enables_the_boxes_it_uses()
        Using form = Shown()
            For Each op As String In form.cmbOper.Items
                form.cmbOper.SelectedItem = op
                ' NOT uses only the first operand. SHL, SHR and POW take a parameter in place of a
                ' second operand, and every other operator takes a second operand.
                Dim takesParam = {"OP_SHL", "OP_SHR", "OP_POW"}.Contains(op)
                Dim takesOp2 = op <> "OP_NOT" AndAlso Not takesParam
                Assert.Equal({takesOp2, takesOp2, takesOp2, takesParam, takesParam},
                             {form.txtOp2Dec.Enabled, form.txtOp2Hex.Enabled, form.txtOp2Bin.Enabled, form.txtParamDec.Enabled, form.txtParamHex.Enabled})
            Next
        End Using
    End Sub

    <Fact>
    Public Sub Parameter_boxes_follow_each_other_and_recompute()
        Using form = Shown()
            form.cmbOper.SelectedItem = "OP_SHL"
            ' 1 shifted left by 4 gives 16. Typing "a" in the parameter's hex box makes the
            ' parameter 10, so the result is recomputed as 1 shifted by 10, or 1024.
            Type(form.txtOp1Dec, "1")
            Type(form.txtParamDec, "4")
            Assert.Equal({"0004", "16"}, {form.txtParamHex.Text, form.txtResDec.Text})
            Type(form.txtParamHex, "a")
            Assert.Equal({"10", "000A", "1024"}, {form.txtParamDec.Text, form.txtParamHex.Text, form.txtResDec.Text})
        End Using
    End Sub

    <Theory>
    <InlineData("OP_NOT", "5", Nothing, Nothing, "-6", "FFFF FFFF FFFF FFFA", "1111 1111 1111 1111 1111 1111 1111 1111 1111 1111 1111 1111 1111 1111 1111 1010")>
    <InlineData("OP_AND", "12", "10", Nothing, "8", "0008", "1000")>
    <InlineData("OP_OR", "12", "10", Nothing, "14", "000E", "1110")>
    <InlineData("OP_XOR", "12", "10", Nothing, "6", "0006", "0110")>
    <InlineData("OP_SHL", "12", Nothing, "2", "48", "0030", "0011 0000")>
    <InlineData("OP_SHR", "12", Nothing, "2", "3", "0003", "0011")>
    <InlineData("OP_ADD", "12", "10", Nothing, "22", "0016", "0001 0110")>
    <InlineData("OP_SUB", "12", "10", Nothing, "2", "0002", "0010")>
    <InlineData("OP_SUB", "10", "12", Nothing, "-2", "FFFF FFFF FFFF FFFE", "1111 1111 1111 1111 1111 1111 1111 1111 1111 1111 1111 1111 1111 1111 1111 1110")>
    <InlineData("OP_MUL", "12", "10", Nothing, "120", "0078", "0111 1000")>
    <InlineData("OP_DIV", "12", "10", Nothing, "1", "0001", "0001")>
    <InlineData("OP_POW", "12", Nothing, "2", "144", "0090", "1001 0000")>
    Public Sub Operation_shows_its_result_in_three_bases(op As String, op1 As String, op2 As String, param As String, dec As String, hex As String, bin As String)
        ' The cases show a signed 64-bit result. NOT 5 is -6, whose hex fills sixteen digits (FFFF
        ' FFFF FFFF FFFA), and 12 divided by 10 truncates to 1.
        Using form = Shown()
            form.cmbOper.SelectedItem = op
            Type(form.txtOp1Dec, op1)
            ' Nothing means the operator does not use that box, so it is never typed into.
            If op2 IsNot Nothing Then Type(form.txtOp2Dec, op2)
            If param IsNot Nothing Then Type(form.txtParamDec, param)
            Assert.Equal({dec, hex, bin, ""}, {form.txtResDec.Text, form.txtResHex.Text, form.txtResBin.Text, form.lblStatus.Text})
        End Using
    End Sub

    <Fact>
    Public Sub Error_of_the_operation_stays_in_the_status_bar_when_an_operand_is_typed()
        Using form = Shown()
            form.cmbOper.SelectedItem = "OP_DIV"
            Type(form.txtOp1Dec, "10")
            Type(form.txtOp2Dec, "5")
            Assert.Equal("2", form.txtResDec.Text)
            Type(form.txtOp2Dec, "0")
            ' The expected text is the framework's default DivideByZeroException message, shown
            ' after the second operand becomes 0.
            Assert.Equal(New DivideByZeroException().Message, form.lblStatus.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Help_link_asks_first_and_No_leaves_the_window_as_it_was()
        Using form = Shown()
            Dim asked As String = Nothing
            ' The timer ticks on the UI thread while the modal dialog pumps messages. It finds the
            ' open form that is not the main form, records its caption and control texts joined by
            ' "|", and answers No, which closes the dialog.
            Dim answer As New Timer With {.Interval = 100}
            AddHandler answer.Tick,
                Sub()
                    For Each open As Form In Application.OpenForms
                        If open IsNot form Then
                            answer.Stop()
                            asked = open.Controls.OfType(Of Control)().Aggregate(open.Text, Function(s, c) s & "|" & c.Text)
                            open.DialogResult = DialogResult.No
                            Exit For
                        End If
                    Next
                End Sub
            answer.Start()
            ' OnLinkClicked is protected, so it is invoked through reflection to raise LinkClicked
            ' as a click would. The call returns once the dialog has closed.
            Dim onLinkClicked = GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
            onLinkClicked.Invoke(form.lblHelp, {New LinkLabelLinkClickedEventArgs(form.lblHelp.Links(0))})
            answer.Dispose()

            ' The dialog is expected to read "Close?" with Yes and No buttons, and after No the
            ' form stays visible with "..." in the status bar.
            Assert.Equal("Close?|Yes|No", asked)
            Assert.Equal({True, "..."}, {form.Visible, form.lblStatus.Text})
        End Using
    End Sub
End Class
