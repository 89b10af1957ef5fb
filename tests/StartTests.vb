''' <summary>
''' Checks what Form1 shows straight after start in a fresh harness folder, with only the shipped
''' sample.csv and an empty password file, and that the keep-on-top box drives TopMost both ways.
''' </summary>
Public Class StartTests
    <Fact>
    Sub StartFillsTheFormFromTheShippedFiles()
        Using form As Form1 = Start()
            Assert.Equal(12, form.ComboBox1.Items.Count)
            Assert.Equal(0, form.ComboBox1.SelectedIndex)
            Assert.Equal("停　止", form.Tx_COM.Text)
            Assert.NotNull(form.Bt_COM.Image)
            Assert.Equal("sample.csv", form.ListFile.GetItemText(form.ListFile.Items(0)))
            Assert.Equal("sample.csv", form.ListFile2.GetItemText(form.ListFile2.Items(0)))
            Assert.Equal("", form.password.Text)
            Assert.True(form.TopMost)
        End Using
    End Sub

    <Fact>
    Sub KeepOnTopSwitchesTopMost()
        Using form As Form1 = Start()
            ' TopMost starts true, so unchecking first shows that the box really turns it off
            ' before turning it back on.
            form.ChBox1.Checked = False
            Assert.False(form.TopMost)
            form.ChBox1.Checked = True
            Assert.True(form.TopMost)
        End Using
    End Sub
End Class
