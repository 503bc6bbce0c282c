Imports App

''' <summary>The shared dialogs (issue 17): what each hands back to the form that opens it.</summary>
Public Class DialogFormsTests
    <Fact>
    Public Sub MonthSelectFormRefusesNoMonthAndHandsBackTheChosenOne()
        Using f As New MonthSelectForm(), boxes As New MessageBoxes()
            f.Show()
            f.OkButton.PerformClick()
            Assert.Equal("Chưa chọn tháng.", Assert.Single(boxes.Texts))
            Assert.Equal(DialogResult.None, f.DialogResult)
            f.MonthComboBox.SelectedItem = 3
            f.OkButton.PerformClick()
            Assert.Equal(3, f.Tag)
            Assert.Equal(DialogResult.OK, f.DialogResult)
        End Using
    End Sub

    <Fact>
    Public Sub MonthDialogsOpenOnTheWorkingMonthAndHandBackTheChosenOne()
        G.Von_bang_ngay = #5/31/2026#
        Dim a As New MonthSelectionForm(), b As New MonthSelectionForm2(), c As New ProgressForm3()
        For Each pick In {(CType(a, Form), CType(a.MonthEditor, ComboBox), CType(a.OkButton, Button)), (b, b.MonthCombo, b.InButton), (c, c.MonthCombo, c.OkButton)}
            Using pick.Item1
                pick.Item1.Show()
                Assert.Equal(5, CInt(pick.Item2.SelectedItem))
                pick.Item2.SelectedIndex = 1
                pick.Item3.PerformClick()
                Assert.Equal(2, pick.Item1.Tag)
                Assert.Equal(DialogResult.OK, pick.Item1.DialogResult)
            End Using
        Next
    End Sub

    <Fact>
    Public Sub MonthPickerFormListsTheVoucherCodesAndHandsBackMonthAndCode()
        TestDatabase.Create("dlg")
        TestDatabase.Exec("INSERT INTO dmct (ma_ct, ten_ct) VALUES ('PC', N'Phiếu chi'), ('PK', N'Phiếu kế toán')")
        G.Von_bang_ngay = #3/31/2026#
        Using f As New MonthPickerForm()
            f.Show()
            Assert.Equal(3, CInt(f.TxtThang.SelectedItem))
            Assert.Equal(2, f.CboMaCT.Items.Count)
            f.CboMaCT.SelectedValue = "PK"
            f.TxtThang.SelectedIndex = 6
            f.CmdOK.PerformClick()
            Assert.Equal(7, f.Tag)
            Assert.Equal("PK", f.CboMaCT.SelectedValue)
            Assert.Equal(DialogResult.OK, f.DialogResult)
        End Using
    End Sub

    <Fact>
    Public Sub InputValueDialogReadsTheValueAsNumberDateOrText()
        Using f As New InputValueDialog()
            f.Show()
            f.InputValueEdit.Text = "1250"
            Assert.Equal("Số", f.DataTypeLabel.Text)
            PressKey(f.InputValueEdit, Keys.Enter)
            Assert.Equal(1250.0, f.ResultNumber)
            f.InputValueEdit.Text = "2026-03-15"
            Assert.Equal("Ngày", f.DataTypeLabel.Text)
            f.OkButton.PerformClick()
            Assert.Equal(#3/15/2026#, f.ResultDate)
            f.InputValueEdit.Text = "abc"
            f.OkButton.PerformClick()
            Assert.Equal("abc", f.ResultText)
            Assert.Equal(DialogResult.OK, f.DialogResult)
        End Using
    End Sub

    <Fact>
    Public Sub InputDialogRefusesAnEmptyValueAndHandsBackTheTypedOne()
        Dim status As String = Nothing
        WhenShown(Of DevExpress.XtraEditors.XtraForm)(Sub(d)
                                                          Dim box = d.Controls.OfType(Of DevExpress.XtraEditors.TextEdit)().Single()
                                                          Dim choose = d.Controls.OfType(Of DevExpress.XtraEditors.SimpleButton)().First()
                                                          box.Text = ""
                                                          choose.PerformClick()
                                                          status = d.Controls.OfType(Of DevExpress.XtraEditors.LabelControl)().Single().Text
                                                          box.Text = "7.5"
                                                          choose.PerformClick()
                                                      End Sub)
        Assert.Equal("7.5", New InputDialog().ShowDialog())
        Assert.Equal("Chưa nhập giá trị.", status)
        Assert.Equal(7.5, InputDialog.Threshold)
    End Sub

    <Fact>
    Public Sub LookupListForm2HandsBackTheRowDoubleClicked()
        Using f As New LookupListForm2()
            f.Show()
            f.ItemList.Items.AddRange(New Object() {"A", "B"})
            f.ItemList.SelectedIndex = 1
            Raise(f.ItemList, "OnDoubleClick", EventArgs.Empty)
            Assert.Equal("B", f.Tag)
        End Using
    End Sub

    <Fact>
    Public Sub ProgressFormShowsTheCallersProgressAsAPercentage()
        Using f As New ProgressForm()
            f.Show()
            f.ProgressBar.Maximum = 200
            f.ProgressBar.Value = 50
            Assert.Equal("Đang xử lý: 25%", f.TitleLabel.Text)
        End Using
    End Sub
End Class
