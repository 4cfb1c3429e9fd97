Imports System.Drawing
Imports System.IO

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Tests run one at a time, as the assembly attribute above sets, because Driver.FilePath is one
''' shared field, OpenUserFile always writes the same temp path, and Boxes answers any visible modal
''' form in the process.
''' </summary>
Public Class FrmMainTests

    <Fact>
    Public Sub Start_LoadsEnglishListCentredAndAnimatesLookUp()
        ' Builds the form directly rather than through Driver.Open, so that ImageList2 can be
        ' refilled before Show runs the Load event and the animation begins.
        Using f As New frmMain()
            ' The placeholder frames are all blank: two colours tell ImageList2's slots apart.
            f.ImageList2.Images.Clear()
            For Each c In {Color.Red, Color.Blue}
                Dim b As New Bitmap(28, 15)
                Graphics.FromImage(b).Clear(c)
                f.ImageList2.Images.Add(b)
            Next
            f.Show()
            Dim r = Screen.PrimaryScreen.Bounds
            ' The expected centre divides to a Double and CInt rounds half to even: on a 1920-wide
            ' screen a 501-wide form gives 709.5, which becomes 710.
            Assert.Equal(New Point(CInt((r.Width - f.Width) / 2), CInt((r.Height - f.Height) / 2)), f.Location)
            Assert.Equal("MyEnglishFAQ", f.lblStatus.Text)
            Assert.Equal(17, f.ListBox1.Items.Count)
            Assert.Equal("accept / except", f.ListBox1.Items(0))
            Assert.Equal(17, f.ListBox2.Items.Count)
            Assert.StartsWith("Advice is a noun", CStr(f.ListBox2.Items(1)))
            ' The last entry is selected, and lblTotal shows that index rather than the count: 17
            ' entries give index 16 and "16".
            Assert.Equal(16, f.ListBox1.SelectedIndex)
            Assert.Equal("16", f.lblTotal.Text)

            Dim frames As New List(Of Color)
            Dim shown = f.PictureBoxLookup.Image
            Dim until = Date.Now.AddSeconds(5)
            ' Polls for up to five seconds and records a frame only when the Image reference
            ' changes. The pixel at (0,0) tells the slots apart, so red, blue, red shows the
            ' animation stepping through both slots and wrapping back to the first.
            While frames.Count < 3 AndAlso Date.Now < until
                Application.DoEvents()
                If f.PictureBoxLookup.Image IsNot shown Then
                    shown = f.PictureBoxLookup.Image
                    frames.Add(CType(shown, Bitmap).GetPixel(0, 0))
                End If
                Threading.Thread.Sleep(20)
            End While
            Assert.Equal({Color.Red.ToArgb(), Color.Blue.ToArgb(), Color.Red.ToArgb()}, frames.Select(Function(c) c.ToArgb()))
        End Using
    End Sub

    <Fact>
    Public Sub LookUp_SelectsFirstEntryWithPrefixInAnyCase()
        Using f = Driver.Open()
            f.txtLookUp.Focus()
            Application.DoEvents()
            Assert.InRange(f.ListBox1.Height, 140, 150)
            ' The lookups run inside Boxes so that any box raised by a text change would be
            ' answered and recorded. The empty list afterwards shows that neither a miss nor an
            ' 80-character input opens one.
            Dim boxes = Driver.Boxes(
                Sub()
                    f.txtLookUp.Text = "aLL"
                    Assert.Equal("all ready / already", f.ListBox1.SelectedItem)
                    Assert.False(f.PictureBoxNotFound.Visible)
                    ' A TopIndex of 3 means the matched entry, at index 3, is scrolled to the top
                    ' of the list.
                    Assert.Equal(3, f.ListBox1.TopIndex)
                    f.txtLookUp.Text = "xyz"
                    Assert.True(f.PictureBoxNotFound.Visible)
                    f.txtLookUp.Text = New String("a"c, 80)
                    Assert.True(f.PictureBoxNotFound.Visible)
                End Sub)
            Assert.Empty(boxes)
        End Using
    End Sub

    <Fact>
    Public Sub ReadEntry_ShowsEntryAndDescriptionOfSameIndex()
        Using f = Driver.Open()
            ' Setting SelectedIndex raises SelectedIndexChanged at once, so the fields below can
            ' be read without DoEvents.
            f.ListBox1.SelectedIndex = 3
            Assert.Equal("all ready / already", f.txtSelectedItem.Text)
            Assert.StartsWith("All ready means completely prepared", f.TextBox1.Text)
            Assert.True(f.TextBox1.Visible)
            Assert.True(f.txtSelectedItem.Top > f.ListBox1.Bottom)
        End Using
    End Sub

    ''' <summary>Writes a temporary FAQ.txt and opens it through File's open dialog.</summary>
    Private Function OpenUserFile(f As frmMain, content As String, ParamArray buttons() As String) As List(Of String)
        ' The file must be named FAQ.txt, because Boxes looks for a combo box in the dialog whose
        ' text is that name and types the full path into it.
        Driver.FilePath = Path.Combine(Path.GetTempPath(), "FAQ.txt")
        File.WriteAllText(Driver.FilePath, content)
        Try
            ' The first button answers the open dialog and the later ones answer the message boxes
            ' shown while loading.
            Return Driver.Boxes(Sub() f.MenuItem2.PerformClick(), buttons)
        Finally
            ' Raises while the program still holds the file open.
            File.Open(Driver.FilePath, FileMode.Open, FileAccess.Write, FileShare.None).Dispose()
            ' Deleting the file leaves the next test free to write a fresh one at the same path.
            File.Delete(Driver.FilePath)
        End Try
    End Function

    <Fact>
    Public Sub OpenUserFile_ReplacesListUpToFirstBlankLine()
        Using f = Driver.Open()
            ' The blank line after "fox" ends the list, so "owl" is never loaded. That leaves
            ' three entries, with index 2 selected.
            Dim boxes = OpenUserFile(f, "cat|a pet" & vbCrLf & "dog|a pet too" & vbCrLf & "fox|wild" & vbCrLf & vbCrLf & "owl|a bird", "Open", "OK")
            ' The status shows only the path root followed by "...FAQ". For a temp folder on C:\
            ' that is "C:\...FAQ".
            Dim name = Path.GetPathRoot(Driver.FilePath) & "...FAQ"
            ' The open dialog has no msgbox_text field, so Boxes records only its caption, "Open:
            ' ".
            Assert.Equal({"Open: ", "Load File: Data file loading:- " & vbCrLf & name}, boxes)
            Assert.Equal({"cat", "dog", "fox"}, f.ListBox1.Items.Cast(Of String))
            Assert.Equal({"a pet", "a pet too", "wild"}, f.ListBox2.Items.Cast(Of String))
            Assert.Equal(name, f.lblStatus.Text)
            Assert.Equal(2, f.ListBox1.SelectedIndex)
            Assert.Equal("2", f.lblTotal.Text)
            Assert.True(f.MenuItem2.Checked)
            Assert.False(f.MenuItem4.Checked)
        End Using
    End Sub

    <Fact>
    Public Sub OpenUserFile_LineWithoutBarFailsAndCancelSaysSo()
        Using f = Driver.Open()
            ' "dog" has no bar. The three buttons answer the dialog, the loading box and the error
            ' box that follows.
            Dim boxes = OpenUserFile(f, "cat|a pet" & vbCrLf & "dog", "Open", "OK", "OK")
            Assert.Equal(3, boxes.Count)
            Assert.StartsWith("Unexpected Error: program encountered problem .....likely due to incompatible data file format", boxes(2))
            Assert.Equal("File loading Failed", f.lblStatus.Text)
            Assert.Empty(f.ListBox1.Items)
            Assert.Empty(f.ListBox2.Items)

            ' Pressing Cancel in the dialog still shows a box reporting the cancellation, and OK
            ' answers it.
            boxes = Driver.Boxes(Sub() f.MenuItem2.PerformClick(), "Cancel", "OK")
            Assert.Equal({"Open: ", "open File: Open File being CanCELLed"}, boxes)
        End Using
    End Sub

    <Fact>
    Public Sub FileMenu_LoadsEachBuiltInList()
        Using f = Driver.Open()
            ' Each tuple holds a menu item, its status text, its first word and its first
            ' description. MenuItem4 comes last, so the English list is loaded again at the end.
            For Each c In {(f.MenuItem10, "MyIrregularNounFAQ", "analysis", "analyses"),
                           (f.MenuItem5, "MyIrregularVerbFAQ", "arise", "arose, arisen"),
                           (f.MenuItem11, "MyPrepositionFAQ", "above", "Higher than something, without touching it: The lamp hangs above the table."),
                           (f.MenuItem4, "MyEnglishFAQ", "accept / except", "Accept is a verb meaning to receive or agree to: I accept your offer. Except means other than: Everyone came except Tom.")}
                Assert.Empty(Driver.Boxes(Sub() c.Item1.PerformClick()))
                Assert.Equal(c.Item2, f.lblStatus.Text)
                Assert.Equal(c.Item3, f.ListBox1.Items(0))
                Assert.Equal(c.Item4, f.ListBox2.Items(0))
                Assert.Equal(f.ListBox1.Items.Count - 1, f.ListBox1.SelectedIndex)
                ' After each load exactly one of the five list items is checked, and it is the one
                ' just clicked.
                Assert.Equal({c.Item1}, {f.MenuItem2, f.MenuItem4, f.MenuItem5, f.MenuItem10, f.MenuItem11}.Where(Function(m) m.Checked))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub FontIcon_TogglesBetweenLargeAndSmallFonts()
        Using f = Driver.Open()
            Driver.Click(f.PictureBoxFont)
            ' The first click switches to the larger sizes and the second restores the smaller
            ' ones, so the icon alternates between the two on each click.
            Assert.Equal({11.0F, 9.0F, 9.0F}, {f.TextBox1.Font.Size, f.txtSelectedItem.Font.Size, f.ListBox1.Font.Size})
            Driver.Click(f.PictureBoxFont)
            Assert.Equal({9.0F, 8.25F, 8.25F}, {f.TextBox1.Font.Size, f.txtSelectedItem.Font.Size, f.ListBox1.Font.Size})
        End Using
    End Sub

    <Fact>
    Public Sub About_ShowsFileRulesAndCloseIconHidesIt()
        Using f = Driver.Open()
            f.MenuItem9.PerformClick()
            Assert.True(f.PanelReadMe.Visible)
            Assert.Equal(New Point(5, 5), f.PanelReadMe.Location)
            Assert.Contains("(2) Word list and Word description must be separated by a '|'.", f.lblReadMe.Text)
            Driver.Click(f.PictureBoxClose)
            Assert.False(f.PanelReadMe.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub TipsAndFeedback_ShowTheirMessages()
        Using f = Driver.Open()
            Dim boxes = Driver.Boxes(Sub()
                                         f.MenuItem17.PerformClick()
                                         f.MenuItem18.PerformClick()
                                     End Sub, "OK", "OK")
            Assert.StartsWith("Tips: (1) The textbox beside the moving eyes is LookUp.", boxes(0))
            Assert.StartsWith("Feedback: You can help jalnoRix", boxes(1))
        End Using
    End Sub

    <Fact>
    Public Sub Exit_AsksAndNoOnClosingKeepsWindowOpen()
        Using f = Driver.Open()
            ' Closing the window asks for confirmation first, and answering No leaves it visible.
            Assert.EndsWith("Quit now?", Driver.Boxes(Sub() f.Close(), "No").Single())
            Assert.True(f.Visible)
            ' Yes on the Exit menu runs Application.Exit, which closes the window and so asks again.
            Assert.Equal(2, Driver.Boxes(Sub() f.MenuItem16.PerformClick(), "Yes", "Yes").Count)
            Assert.True(f.IsDisposed)
        End Using
    End Sub

End Class
