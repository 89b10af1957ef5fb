Imports System.IO

''' <summary>Channel files and rows in data/, and browsing them in both panels.</summary>
Public Class ChannelTests
    ''' <summary>
    ''' Each row already has the four-digit MHz and fraction fields the loader pads to, so the
    ''' listed text matches the file, e.g. "0145,5000" lists as [0145.5000MHz].
    ''' </summary>
    Private ReadOnly rows As String() = {"0145,5000,エー", "0433,0000,B", "1200,2500,C"}

    ''' <summary>
    ''' GetItemText applies the list's DisplayMember, so file lists holding FileInfo items compare
    ''' as bare names like "test.csv", and row lists compare as their plain strings.
    ''' </summary>
    Private Shared Function Names(ByVal list As ListBox) As List(Of String)
        Return list.Items.Cast(Of Object).Select(Function(item) list.GetItemText(item)).ToList()
    End Function

    <Fact>
    Sub CreateMakesAListedFileAndRefusesAnEmptyName()
        Using form As Form1 = Start()
            form.TabControl2.SelectedTab = form.TabPage4      ' the 登録 tab
            Assert.Equal("エラー", BoxesShownBy(Sub() form.Bt_name1.PerformClick()))
            ' The refused click must leave data/ with exactly one file, so an empty name creates
            ' nothing.
            Assert.Single(Directory.GetFiles("data"))
            form.CSV_FileName.Text = "ch"
            form.Bt_name1.PerformClick()
            Assert.True(File.Exists("data/ch.csv"))
            Assert.Contains("ch.csv", Names(form.ListFile))
            Assert.Contains("ch.csv", Names(form.ListFile2))
        End Using
    End Sub

    <Fact>
    Sub DeleteRemovesTheChosenFileAndRefusesNoChoice()
        Using form As Form1 = Start(rows)
            form.TabControl2.SelectedTab = form.TabPage4      ' the 登録 tab
            Assert.Equal("エラー", BoxesShownBy(Sub() form.Bt_name1D.PerformClick()))
            ClickItem(form.ListFile, Names(form.ListFile).IndexOf("test.csv"))
            form.Bt_name1D.PerformClick()
            Assert.False(File.Exists("data/test.csv"))
            ' After the delete, both panels must show only sample.csv, so the two lists are
            ' refilled together.
            Assert.Equal({"sample.csv"}, Names(form.ListFile))
            Assert.Equal({"sample.csv"}, Names(form.ListFile2))
        End Using
    End Sub

    <Fact>
    Sub AddAppendsARowToTheChosenFileAndRefusesNoFile()
        Using form As Form1 = Start(rows)
            form.TabControl2.SelectedTab = form.TabPage4      ' the 登録 tab
            form.Tx_name2a.Text = "145"
            form.Tx_name2b.Text = "5"
            form.Tx_name2c.Text = "テスト {1}"
            Assert.Equal("エラー", BoxesShownBy(Sub() form.Bt_name2.PerformClick()))
            ClickItem(form.ListFile, Names(form.ListFile).IndexOf("test.csv"))
            form.Bt_name2.PerformClick()
            ' The appended row keeps the fraction as the form writes it, "500"; the loader's
            ' PadRight(4) turns it into 5000 on screen.
            Assert.Equal(rows.Concat({"0145,500,テスト {1}"}), File.ReadAllLines("data/test.csv", ShiftJis))
            ' Index 3 is the new row because the loader adds rows in file order after the three
            ' existing ones.
            Assert.Equal("[0145.5000MHz]　テスト {1}", form.ListData.Items(3))
            Assert.Equal("[0145.5000MHz]　テスト {1}", form.ListData2.Items(3))
        End Using
    End Sub

    <Fact>
    Sub DeleteRowKeepsTheOthersInOrder()
        Dim braced As String() = {rows(0), rows(1), "1200,2500,C {1}"}
        Using form As Form1 = Start(braced)
            form.TabControl2.SelectedTab = form.TabPage4      ' the 登録 tab
            ClickItem(form.ListFile, Names(form.ListFile).IndexOf("test.csv"))
            ' Row list index 1 is file row 1, since the loader keeps ListData indexes aligned with
            ' the file's rows.
            ClickItem(form.ListData, 1)
            form.Bt_name2D.PerformClick()
            ' The remaining rows, braces included, must come back unchanged and in their original
            ' order.
            Assert.Equal({braced(0), braced(2)}, File.ReadAllLines("data/test.csv", ShiftJis))
            Assert.Equal(2, form.ListData.Items.Count)
        End Using
    End Sub

    <Fact>
    Sub ClearEmptiesTheThreeFields()
        Using form As Form1 = Start()
            form.TabControl2.SelectedTab = form.TabPage4      ' the 登録 tab
            form.Tx_name2a.Text = "145"
            form.Tx_name2b.Text = "5"
            form.Tx_name2c.Text = "x"
            form.Bt_name2C.PerformClick()
            Assert.Equal("", form.Tx_name2a.Text & form.Tx_name2b.Text & form.Tx_name2c.Text)
        End Using
    End Sub

    <Fact>
    Sub FileClickListsRowsAndRowClickTunesInBothPanels()
        Using form As Form1 = Start(rows)
            ' Each pair is a file list and its row list; both panels load through the shared
            ' FileName.Text, so the same expectations hold for each.
            For Each panel As ListBox() In {({form.ListFile, form.ListData}), ({form.ListFile2, form.ListData2})}
                ClickItem(panel(0), Names(panel(0)).IndexOf("test.csv"))
                Assert.Equal({"[0145.5000MHz]　エー", "[0433.0000MHz]　B", "[1200.2500MHz]　C"}, Names(panel(1)))
                ClickItem(panel(1), 0)
                Assert.Equal("0145", form.Hz_F.Text)
                Assert.Equal("5000", form.Hz_R.Text)
                ' The row's own digits, 0145 and 5000, are what the list click passes to the
                ' conversion that builds this set-frequency frame.
                Assert.Equal("FEFE7EE0050000504501FD", form.Lb_Henkan.Text)
                ' The file name loses ".csv" and is joined to the row's third field by a
                ' full-width space.
                Assert.Equal("test　エー", form.Tx_P03.Text)
            Next
        End Using
    End Sub

    <Fact>
    Sub StepButtonsWalkRowsAndFilesInBothPanels()
        Using form As Form1 = Start(rows)
            StepThrough(form, form.ListFile, form.ListData, form.B_D1UP, form.B_D1DN, form.B_L1UP, form.B_L1DN)
            StepThrough(form, form.ListFile2, form.ListData2, form.B_D2UP, form.B_D2DN, form.B_L2UP, form.B_L2DN)
        End Using
    End Sub

    Private Sub StepThrough(ByVal form As Form1, ByVal files As ListBox, ByVal data As ListBox,
                            ByVal dataUp As Button, ByVal dataDown As Button, ByVal listUp As Button, ByVal listDown As Button)
        ' Files: none chosen picks the first, then steps forward and stops at the last, and back.
        For Each expected As Integer In {0, 1, 1}
            ' From no selection the first click picks index 0, the next moves to 1, and the third
            ' stays at 1 because data/ holds two files.
            listDown.PerformClick()
            Assert.Equal(expected, files.SelectedIndex)
            ' test.csv lists three rows, and the other file is expected to list two.
            Assert.Equal(If(files.Text = "test.csv", 3, 2), data.Items.Count)
        Next
        For Each expected As Integer In {0, 0}
            listUp.PerformClick()
            Assert.Equal(expected, files.SelectedIndex)
        Next
        ' Rows of test.csv: none chosen picks row 0, then steps forward and stops at the last, and back.
        ClickItem(files, Names(files).IndexOf("test.csv"))
        ' With three rows the index climbs 0, 1, 2 and then stays at 2.
        For Each expected As Integer In {0, 1, 2, 2}
            dataDown.PerformClick()
            Assert.Equal(expected, data.SelectedIndex)
        Next
        Assert.Equal("test　C", form.Tx_P03.Text)
        ' Row 2 is 1200 and 2500, so the digit pairs come out as 0025 and then 0012.
        Assert.Equal("FEFE7EE0050000250012FD", form.Lb_Henkan.Text)
        For Each expected As Integer In {1, 0, 0}
            dataUp.PerformClick()
            Assert.Equal(expected, data.SelectedIndex)
        Next
        Assert.Equal("test　エー", form.Tx_P03.Text)
    End Sub
End Class
