' A lookup form loads lines of the form "entry|description" into two parallel list boxes, with
' ListBox1 holding entries and ListBox2 holding descriptions at the same index. Data comes from
' one of four embedded resources or from a text file the user picks. Typing in txtLookUp selects
' the first entry whose start matches the typed text, ignoring case, and selecting an entry shows
' its description in TextBox1. Hidden state lives in label texts: lblListBoxUpDown ("up" or
' "down") decides whether a selection change shows a description, lblTotal holds the last item
' index after a load, and lblFontSize records the font toggle. Each data-set menu handler calls a
' loader, then the check marks are set so one data-set item is checked.
Imports System.IO
Imports System.Reflection

Public Class frmMain
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Index of the image the timer shows now; it starts at -1 so the first tick shows image 0.
    ''' </summary>
    Private m_Index As Integer
    ''' <summary>
    ''' Image count of ImageList2, cached at load and used as the modulus in Timer1_Tick.
    ''' </summary>
    Private m_NumImages As Integer

    ''' <summary>
    ''' Entry point; runs the message loop on a new instance of this form.
    ''' </summary>
    Public Shared Sub Main()
        Application.Run(New frmMain())
    End Sub 'Main

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Prompts for a .txt file and rebuilds both lists from it with the same parsing loop as the
    ''' resource loaders. On cancel the lists stay as they were and only a message shows, but the
    ''' layout steps after the Try still run on every path.
    ''' </summary>
    Private Sub OpenFile()
        Dim i As Integer
        Dim oRd As StreamReader = Nothing
        Try
            Me.OpenFD.InitialDirectory = "C:\"
            Me.OpenFD.Filter = "Text Files|*.txt"
            Me.OpenFD.FileName = "FAQ.txt"
            ' Check marks change only when a file is actually chosen; a cancel leaves them
            ' untouched.
            If Me.OpenFD.ShowDialog = DialogResult.Cancel Then
                MsgBox("Open File being CanCELLed", MsgBoxStyle.Exclamation, "open File")
            Else
                MenuItem2.Checked = True
                MenuItem4.Checked = False
                MenuItem5.Checked = False
                MenuItem10.Checked = False
                MenuItem11.Checked = False
                Dim vFileName As String
                vFileName = OpenFD.FileName
                ' Only the root and the bare file name are shown, e.g. "C:\" & "..." & "FAQ" gives
                ' "C:\...FAQ".
                MsgBox("Data file loading:- " & vbCrLf & System.IO.Path.GetPathRoot(vFileName) & "..." & System.IO.Path.GetFileNameWithoutExtension(vFileName), MsgBoxStyle.Information, "Load File")
                txtLookUp.Text = ""
                ListBox1.Items.Clear()
                ListBox2.Items.Clear()
                TextBox1.Text = ""
                txtSelectedItem.Text = ""
                lblStatus.Text = ""
                Cursor.Current = Cursors.WaitCursor
                Dim theEntries() As String
                Dim theDescriptions() As String
                ' Each array starts with one slot and grows only after the next line is known to
                ' be non-empty, so a slot is added only when another line is coming.
                ReDim theEntries(0)
                ReDim theDescriptions(0)
                Dim line As String
                oRd = File.OpenText(vFileName)
                line = oRd.ReadLine()
                ' Reading stops at the first empty line or at end of file, because VB treats
                ' Nothing as equal to an empty string; any lines after a blank line are ignored.
                While line <> ""
                    Dim a() As String
                    ' A line without "|" gives a one-element array, so a(1) throws and the Catch
                    ' clears the lists. With extra bars, e.g. "cat|animal|pet", only "animal" is
                    ' kept as the description.
                    a = Split(line, "|")
                    theEntries(UBound(theEntries)) = a(0)
                    theDescriptions(UBound(theDescriptions)) = a(1)
                    line = oRd.ReadLine()
                    If line <> "" Then
                        ' ReDim to the current Length adds exactly one slot: Length 3 (upper bound
                        ' 2) becomes upper bound 3, and the next write at UBound lands in the new
                        ' slot.
                        ReDim Preserve theEntries(theEntries.Length)
                        ReDim Preserve theDescriptions(theDescriptions.Length)
                    End If
                End While
                oRd.Close()
                ' When the loop ends, i is one past the upper bound, so i - 1 below is the last
                ' index; three lines leave i at 3 and select index 2.
                For i = 0 To UBound(theEntries)
                    ListBox1.Items.Add(theEntries(i))
                    ListBox2.Items.Add(theDescriptions(i))
                Next
                lblStatus.Text = System.IO.Path.GetPathRoot(vFileName) & "..." & System.IO.Path.GetFileNameWithoutExtension(vFileName)
                ' Selecting the last row raises ListBox1_SelectedIndexChanged, which acts on
                ' whatever lblListBoxUpDown holds at that moment.
                ListBox1.SelectedIndex = i - 1
                ' The last index is kept as text; GetMatchArray reads it back with CDbl to limit
                ' how far it scrolls past a match.
                lblTotal.Text = ListBox1.SelectedIndex
                Cursor.Current = Cursors.Default
            End If
        Catch ex As Exception
            ' The reader is closed only if it was opened before the failure.
            If oRd Is Nothing = False Then oRd.Close()
            Cursor.Current = Cursors.Default
            MsgBox("program encountered problem .....likely due to incompatible data file format......" + vbCrLf + ex.Message, MsgBoxStyle.Exclamation, "Unexpected Error")
            txtLookUp.Text = ""
            ListBox1.Items.Clear()
            ListBox2.Items.Clear()
            TextBox1.Text = ""
            txtSelectedItem.Text = ""
            lblStatus.Text = "File loading Failed"
        End Try
        ' Runs after cancel, success and failure alike. ResizeListBox makes the detail controls
        ' visible and positions them, then the next three lines hide them again, so after a load
        ' only the compact list shows.
        Cursor.Current = Cursors.Default
        ResizeListBox()
        TextBox1.Visible = False
        pixHand.Visible = False
        txtSelectedItem.Visible = False
    End Sub

    ''' <summary>
    ''' In "down" mode, set while a search runs, a selection change only keeps the list tall. In
    ''' "up" mode it collapses the list and copies the entry and its description into the detail
    ''' boxes.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        If lblListBoxUpDown.Text = "down" Then
            ListBox1.Height = 150
        End If
        If lblListBoxUpDown.Text = "up" Then
            ListBox1.Height = 56
            ' The index is passed through lblSelectedIndex as text and read back to select the
            ' same row in ListBox2, so both lists must hold the same number of items in the same
            ' order.
            lblSelectedIndex.Text = CType(ListBox1.SelectedIndex, String)
            ListBox2.SelectedIndex = CInt(lblSelectedIndex.Text)
            TextBox1.Text = CType(ListBox2.SelectedItem, String)
            txtSelectedItem.Text = CType(ListBox1.SelectedItem, String)
            ResizeListBox()
        End If
    End Sub

    ''' <summary>
    ''' Disables minimize on Windows CE, primes the image index, centres the form, and loads the
    ''' English data set as the initial content.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Environment.OSVersion.Platform = PlatformID.WinCE Then
            Me.MinimizeBox = False
        End If
        m_NumImages = ImageList2.Images.Count
        m_Index = -1
        Dim r As Rectangle = Screen.PrimaryScreen.Bounds
        ' Centres on the primary screen, e.g. a screen height of 320 and a form height of 294 give
        ' a top of (320 - 294) / 2 = 13.
        Me.Location = New Point((r.Width - Me.Width) / 2, (r.Height - Me.Height) / 2)
        lblSolsaRen.Text = (Chr(169) & " 2006-2011 SolsaRen")
        ' Keeps the list 2 pixels below PictureBoxBar.
        ListBox1.Top = PictureBoxBar.Bottom + 2
        LoadEnglishFAQ()
    End Sub

    ''' <summary>
    ''' Every keystroke reruns the search. An empty lookup matches the first entry, because an empty
    ''' string is found at index 0 of any string.
    ''' </summary>
    Private Sub txtLookUp_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLookUp.TextChanged
        GetMatchArray()
    End Sub

    ''' <summary>
    ''' Entering the lookup box enlarges the list to 150 pixels so more candidates are visible.
    ''' </summary>
    Private Sub txtLookUp_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLookUp.GotFocus
        Me.ListBox1.Height = 150
    End Sub

    ''' <summary>
    ''' Linear scan of ListBox1 that stops at the first entry whose leading characters equal the
    ''' typed text, ignoring case. Mode is "down" during the scan, so the selection changes it makes
    ''' only resize the list; it is set back to "up" before leaving, whether or not a match was
    ''' found.
    ''' </summary>
    Private Sub GetMatchArray()
        Try
            PictureBoxNotFound.Visible = False
            ListBox1.Height = 150
            lblListBoxUpDown.Text = "down"
            Dim vLookUp, sEntry As String
            Dim lngMatches, sLen As Integer
            vLookUp = txtLookUp.Text
            lngMatches = 0
            Dim cc As Integer
            For cc = 0 To ListBox1.Items.Count - 1
                sEntry = CType(ListBox1.Items(cc), String)
                ' Entries shorter than the lookup text cannot match, and skipping them keeps
                ' Substring inside the string.
                If vLookUp.Length > sEntry.Length Then
                    Continue For
                End If

                ' Cutting the entry to the typed length turns IndexOf into a prefix test: typed
                ' "ac" and entry "Accept" give "Ac", and "AC" contains "AC".
                sEntry = sEntry.Substring(0, vLookUp.Length)
                If sEntry.ToUpper.IndexOf(vLookUp.ToUpper) >= 0 Then
                    'found at least 1 match
                    sLen = Len(txtLookUp.Text)
                    ' Keeps the caret at the end of the typed text while the list selection moves.
                    txtLookUp.SelectionStart = sLen
                    ListBox1.SelectedItem = Len(txtLookUp.Text) - sLen
                    ' Each branch first selects a row past the match and then the match itself, so
                    ' the list scrolls to show the match with up to eight rows after it, never
                    ' going past lblTotal. With lblTotal "20", a match at 17 selects 20 then 17,
                    ' and a match at 5 selects 13 then 5.
                    If cc = CDbl(lblTotal.Text) Then
                        ListBox1.SelectedIndex = cc
                    End If
                    If cc = CDbl(lblTotal.Text) - 1 Then
                        ListBox1.SelectedIndex = cc + 1
                        ListBox1.SelectedIndex = cc
                    End If
                    If cc = CDbl(lblTotal.Text) - 2 Then
                        ListBox1.SelectedIndex = cc + 2
                        ListBox1.SelectedIndex = cc
                    End If
                    If cc = CDbl(lblTotal.Text) - 3 Then
                        ListBox1.SelectedIndex = cc + 3
                        ListBox1.SelectedIndex = cc
                    End If
                    If cc = CDbl(lblTotal.Text) - 4 Then
                        ListBox1.SelectedIndex = cc + 4
                        ListBox1.SelectedIndex = cc
                    End If
                    If cc = CDbl(lblTotal.Text) - 5 Then
                        ListBox1.SelectedIndex = cc + 5
                        ListBox1.SelectedIndex = cc
                    End If
                    If cc = CDbl(lblTotal.Text) - 6 Then
                        ListBox1.SelectedIndex = cc + 6
                        ListBox1.SelectedIndex = cc
                    End If
                    If cc = CDbl(lblTotal.Text) - 7 Then
                        ListBox1.SelectedIndex = cc + 7
                        ListBox1.SelectedIndex = cc
                    End If
                    If cc <= CDbl(lblTotal.Text) - 8 Then
                        ListBox1.SelectedIndex = cc + 8
                        ListBox1.SelectedIndex = cc
                    End If

                    ' Only the first match counts; the scan ends here.
                    lngMatches = lngMatches + 1
                    lblListBoxUpDown.Text = "up"
                    Exit For
                End If
            Next
            ' With no match, the not-found picture shows and the list stays tall.
            If lngMatches = 0 Then
                PictureBoxNotFound.Visible = True
                lblListBoxUpDown.Text = "up"
                Exit Sub
            End If
        Catch ex As Exception
            ' Any failure in the scan, e.g. CDbl on a non-numeric lblTotal, is reported in a
            ' message box.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Unexpected Error")
        End Try
    End Sub

    ''' <summary>
    ''' Collapses the list to 54 pixels and stacks the detail controls under it: txtSelectedItem
    ''' below the list, pixHand at the same top, and TextBox1 below that at the list's left edge and
    ''' width. The height is set first because the positions are derived from ListBox1.Bottom.
    ''' </summary>
    Private Sub ResizeListBox()
        PictureBoxNotFound.Visible = False
        ListBox1.Height = 54
        txtSelectedItem.Visible = True
        txtSelectedItem.Top = ListBox1.Bottom + 3
        pixHand.Visible = True
        pixHand.Top = txtSelectedItem.Top
        TextBox1.Visible = True
        TextBox1.Left = ListBox1.Left
        TextBox1.Top = txtSelectedItem.Bottom
        TextBox1.Width = ListBox1.Width
    End Sub

    ''' <summary>
    ''' Asks for confirmation before the form closes; answering No sets Cancel and the form stays
    ''' open.
    ''' </summary>
    Protected Overrides Sub OnClosing(ByVal e As System.ComponentModel.CancelEventArgs)
        If MsgBox("Thank you for using jalnoRix mobile software." & vbCrLf & "For more, visit http://www.faq-tools.example." & vbCrLf & vbCrLf & "Quit now?", MsgBoxStyle.ApplicationModal + MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Exit") = MsgBoxResult.No Then
            e.Cancel = True
        End If
    End Sub

    Private Sub PictureBoxClose_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBoxClose.MouseUp
        ' Image 0 is the released look of the close button and image 1, set on MouseDown, is the
        ' pressed look.
        PictureBoxClose.Image = ImageList1.Images.Item(0)
        PictureBoxClose.SizeMode = PictureBoxSizeMode.Normal
    End Sub

    Private Sub PictureBoxClose_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBoxClose.MouseDown
        PictureBoxClose.Image = ImageList1.Images.Item(1)
        PictureBoxClose.SizeMode = PictureBoxSizeMode.Normal
    End Sub

    ''' <summary>
    ''' Clicking the close picture hides the ReadMe panel that MenuItem9 shows.
    ''' </summary>
    Private Sub PictureBoxClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxClose.Click
        PanelReadMe.Visible = False
    End Sub

    ''' <summary>
    ''' Opens a user-chosen file; OpenFile sets the check marks itself, and only when a file was
    ''' chosen.
    ''' </summary>
    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        OpenFile()
        lblSelectedIndex.Focus()
        PanelReadMe.Visible = False
    End Sub

    ''' <summary>
    ''' Reloads the built-in English set; the check marks are set even if the load reported a
    ''' failure.
    ''' </summary>
    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        LoadEnglishFAQ()
        MenuItem2.Checked = False
        MenuItem4.Checked = True
        MenuItem5.Checked = False
        MenuItem10.Checked = False
        MenuItem11.Checked = False
        lblSelectedIndex.Focus()
        PanelReadMe.Visible = False
    End Sub

    Private Sub MenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Focusing the description box reapplies the compact layout, shrinking the list again.
    ''' </summary>
    Private Sub TextBox1_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.GotFocus
        ResizeListBox()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Cycles through the images and wraps, e.g. with 4 images: 0, 1, 2, 3, 0. ImageList2 needs
        ' at least one image, since Mod by zero throws.
        m_Index = (m_Index + 1) Mod m_NumImages
        Me.PictureBoxLookup.Image = ImageList2.Images.Item(m_Index)
    End Sub

    ''' <summary>
    ''' Loads the embedded resource "&lt;assembly name&gt;.MyIrregularVerb.txt" with the same
    ''' parsing as OpenFile. The lists are cleared before the Try, so a failure leaves them empty.
    ''' If the resource is not found, the stream is Nothing and the lists stay empty with no
    ''' message.
    ''' </summary>
    Private Sub LoadIrregularVerb()
        txtLookUp.Text = ""
        ListBox1.Items.Clear()
        ListBox2.Items.Clear()
        TextBox1.Text = ""
        txtSelectedItem.Text = ""
        lblStatus.Text = ""
        Cursor.Current = Cursors.WaitCursor
        Try
            Dim thisAssembly As Assembly
            thisAssembly = System.Reflection.Assembly.GetExecutingAssembly()
            Dim assemblyName As String
            assemblyName = thisAssembly.GetName.Name

            Dim iStream As IO.Stream
            ' The name is built from the assembly's simple name, e.g. "MyApp.MyIrregularVerb.txt",
            ' and must match the embedded resource name exactly, case included.
            iStream = thisAssembly.GetManifestResourceStream(assemblyName & ".MyIrregularVerb.txt")
            If iStream Is Nothing = False Then
                'read data
                Dim theEntries() As String
                Dim theDescriptions() As String
                ReDim theEntries(0)
                ReDim theDescriptions(0)
                Dim oRd As StreamReader
                Dim line As String
                oRd = New StreamReader(iStream)
                line = oRd.ReadLine()
                While line <> ""
                    Dim a() As String
                    a = Split(line, "|")
                    theEntries(UBound(theEntries)) = a(0)
                    theDescriptions(UBound(theDescriptions)) = a(1)
                    line = oRd.ReadLine()
                    If line <> "" Then
                        ReDim Preserve theEntries(theEntries.Length)
                        ReDim Preserve theDescriptions(theDescriptions.Length)
                    End If
                End While
                oRd.Close()
                Dim i As Integer
                For i = 0 To UBound(theEntries)
                    ListBox1.Items.Add(theEntries(i))
                    ListBox2.Items.Add(theDescriptions(i))
                Next
                lblStatus.Text = "MyIrregularVerbFAQ"
                ' As in OpenFile, i ends one past the last index, so this selects the final entry
                ' and records its index in lblTotal.
                ListBox1.SelectedIndex = i - 1
                lblTotal.Text = ListBox1.SelectedIndex
                Cursor.Current = Cursors.Default
            End If
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox("program encountered problem .....likely due to incompatible data file format......" + vbCrLf + ex.Message, MsgBoxStyle.Exclamation, "Unexpected Error")
            lblStatus.Text = "File loading Failed"
        End Try

        Cursor.Current = Cursors.Default
        ResizeListBox()
        TextBox1.Visible = False
        pixHand.Visible = False
        txtSelectedItem.Visible = False
    End Sub

    ''' <summary>
    ''' Same steps as LoadIrregularVerb, reading the resource "&lt;assembly name&gt;.MyPrepFAQ.txt"
    ''' and labelling the status "MyPrepositionFAQ".
    ''' </summary>
    Private Sub LoadPreposition()
        txtLookUp.Text = ""
        ListBox1.Items.Clear()
        ListBox2.Items.Clear()
        TextBox1.Text = ""
        txtSelectedItem.Text = ""
        lblStatus.Text = ""
        Cursor.Current = Cursors.WaitCursor
        Try
            Dim thisAssembly As Assembly
            thisAssembly = System.Reflection.Assembly.GetExecutingAssembly()
            Dim assemblyName As String
            assemblyName = thisAssembly.GetName.Name
            Dim iStream As IO.Stream
            iStream = thisAssembly.GetManifestResourceStream(assemblyName & ".MyPrepFAQ.txt")
            If iStream Is Nothing = False Then
                'read data
                Dim theEntries() As String
                Dim theDescriptions() As String
                ReDim theEntries(0)
                ReDim theDescriptions(0)
                Dim oRd As StreamReader
                Dim line As String
                oRd = New StreamReader(iStream)
                line = oRd.ReadLine()
                While line <> ""
                    Dim a() As String
                    a = Split(line, "|")
                    theEntries(UBound(theEntries)) = a(0)
                    theDescriptions(UBound(theDescriptions)) = a(1)
                    line = oRd.ReadLine()
                    If line <> "" Then
                        ReDim Preserve theEntries(theEntries.Length)
                        ReDim Preserve theDescriptions(theDescriptions.Length)
                    End If
                End While
                oRd.Close()
                Dim i As Integer
                For i = 0 To UBound(theEntries)
                    ListBox1.Items.Add(theEntries(i))
                    ListBox2.Items.Add(theDescriptions(i))
                Next
                lblStatus.Text = "MyPrepositionFAQ"
                ListBox1.SelectedIndex = i - 1
                lblTotal.Text = ListBox1.SelectedIndex
                Cursor.Current = Cursors.Default
            End If
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox("program encountered problem .....likely due to incompatible data file format......" + vbCrLf + ex.Message, MsgBoxStyle.Exclamation, "Unexpected Error")
            lblStatus.Text = "File loading Failed"
        End Try
        Cursor.Current = Cursors.Default
        ResizeListBox()
        TextBox1.Visible = False
        pixHand.Visible = False
        txtSelectedItem.Visible = False
    End Sub

    ''' <summary>
    ''' Loads the irregular-verb set and leaves only MenuItem5 checked.
    ''' </summary>
    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        LoadIrregularVerb()
        MenuItem2.Checked = False
        MenuItem4.Checked = False
        MenuItem5.Checked = True
        MenuItem10.Checked = False
        MenuItem11.Checked = False
        lblSelectedIndex.Focus()
        PanelReadMe.Visible = False
    End Sub

    ''' <summary>
    ''' Loads the irregular-noun set and leaves only MenuItem10 checked.
    ''' </summary>
    Private Sub MenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem10.Click
        LoadIrregularNoun()
        MenuItem2.Checked = False
        MenuItem4.Checked = False
        MenuItem5.Checked = False
        MenuItem10.Checked = True
        MenuItem11.Checked = False
        lblSelectedIndex.Focus()
        PanelReadMe.Visible = False
    End Sub

    ''' <summary>
    ''' Same steps as LoadIrregularVerb, reading the resource "&lt;assembly
    ''' name&gt;.MyIrregularNoun.txt".
    ''' </summary>
    Private Sub LoadIrregularNoun()
        txtLookUp.Text = ""
        ListBox1.Items.Clear()
        ListBox2.Items.Clear()
        TextBox1.Text = ""
        txtSelectedItem.Text = ""
        lblStatus.Text = ""
        Cursor.Current = Cursors.WaitCursor
        Try
            Dim thisAssembly As Assembly
            thisAssembly = System.Reflection.Assembly.GetExecutingAssembly()
            Dim assemblyName As String
            assemblyName = thisAssembly.GetName.Name
            Dim iStream As IO.Stream
            iStream = thisAssembly.GetManifestResourceStream(assemblyName & ".MyIrregularNoun.txt")
            If iStream Is Nothing = False Then
                'read data
                Dim theEntries() As String
                Dim theDescriptions() As String
                ReDim theEntries(0)
                ReDim theDescriptions(0)
                Dim oRd As StreamReader
                Dim line As String
                oRd = New StreamReader(iStream)
                line = oRd.ReadLine()
                While line <> ""
                    Dim a() As String
                    a = Split(line, "|")
                    theEntries(UBound(theEntries)) = a(0)
                    theDescriptions(UBound(theDescriptions)) = a(1)
                    line = oRd.ReadLine()
                    If line <> "" Then
                        ReDim Preserve theEntries(theEntries.Length)
                        ReDim Preserve theDescriptions(theDescriptions.Length)
                    End If
                End While
                oRd.Close()
                Dim i As Integer
                For i = 0 To UBound(theEntries)
                    ListBox1.Items.Add(theEntries(i))
                    ListBox2.Items.Add(theDescriptions(i))
                Next
                lblStatus.Text = "MyIrregularNounFAQ"
                ListBox1.SelectedIndex = i - 1
                lblTotal.Text = ListBox1.SelectedIndex
                Cursor.Current = Cursors.Default
            End If
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox("program encountered problem .....likely due to incompatible data file format......" + vbCrLf + ex.Message, MsgBoxStyle.Exclamation, "Unexpected Error")
            lblStatus.Text = "File loading Failed"
        End Try
        Cursor.Current = Cursors.Default
        ResizeListBox()
        TextBox1.Visible = False
        pixHand.Visible = False
        txtSelectedItem.Visible = False
    End Sub

    ''' <summary>
    ''' Two states keyed on lblFontSize: "Font12" applies the larger set (11 and 9 points, image 3)
    ''' and switches the text to "Font9"; any other text applies the smaller set (9 and 8.25 points,
    ''' image 2) and switches back to "Font12".
    ''' </summary>
    Private Sub PictureBoxFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxFont.Click
        If lblFontSize.Text = "Font12" Then
            TextBox1.Font = New Font(TextBox1.Font.Name, 11, FontStyle.Regular)
            txtSelectedItem.Font = New Font(txtSelectedItem.Font.Name, 9, FontStyle.Regular)
            ' The list takes its font name from txtSelectedItem, whose font was replaced on the
            ' line above.
            ListBox1.Font = New Font(txtSelectedItem.Font.Name, 9, FontStyle.Regular)
            PictureBoxFont.Image = ImageList1.Images.Item(3)
            lblFontSize.Text = "Font9"
        Else
            TextBox1.Font = New Font(TextBox1.Font.Name, 9, FontStyle.Regular)
            txtSelectedItem.Font = New Font(txtSelectedItem.Font.Name, 8.25, FontStyle.Regular)
            ListBox1.Font = New Font(txtSelectedItem.Font.Name, 8.25, FontStyle.Regular)
            PictureBoxFont.Image = ImageList1.Images.Item(2)
            lblFontSize.Text = "Font12"
        End If
    End Sub

    Private Sub PictureBoxFont_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBoxFont.MouseDown
        ' Image 4 is the pressed look; the Click handler sets the resting image afterwards.
        PictureBoxFont.Image = ImageList1.Images.Item(4)
    End Sub

    Private Sub PictureBoxFont_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBoxFont.MouseUp
    End Sub

    ''' <summary>
    ''' Loads the resource "&lt;assembly name&gt;.MyEnglishFAQ.txt"; frmMain_Load calls this, so it
    ''' is the data shown at start-up.
    ''' </summary>
    Private Sub LoadEnglishFAQ()
        txtLookUp.Text = ""
        ListBox1.Items.Clear()
        ListBox2.Items.Clear()
        TextBox1.Text = ""
        txtSelectedItem.Text = ""
        lblStatus.Text = ""
        Cursor.Current = Cursors.WaitCursor
        Try
            Dim thisAssembly As Assembly
            thisAssembly = System.Reflection.Assembly.GetExecutingAssembly()
            Dim assemblyName As String
            assemblyName = thisAssembly.GetName.Name
            Dim iStream As IO.Stream
            iStream = thisAssembly.GetManifestResourceStream(assemblyName & ".MyEnglishFAQ.txt")
            If iStream Is Nothing = False Then
                'read data
                Dim theEntries() As String
                Dim theDescriptions() As String
                ReDim theEntries(0)
                ReDim theDescriptions(0)
                Dim oRd As StreamReader
                Dim line As String
                oRd = New StreamReader(iStream)
                line = oRd.ReadLine()
                While line <> ""
                    Dim a() As String
                    a = Split(line, "|")
                    theEntries(UBound(theEntries)) = a(0)
                    theDescriptions(UBound(theDescriptions)) = a(1)
                    line = oRd.ReadLine()
                    If line <> "" Then
                        ReDim Preserve theEntries(theEntries.Length)
                        ReDim Preserve theDescriptions(theDescriptions.Length)
                    End If
                End While
                oRd.Close()
                Dim i As Integer
                For i = 0 To UBound(theEntries)
                    ListBox1.Items.Add(theEntries(i))
                    ListBox2.Items.Add(theDescriptions(i))
                Next
                lblStatus.Text = "MyEnglishFAQ"
                ListBox1.SelectedIndex = i - 1
                lblTotal.Text = ListBox1.SelectedIndex
                Cursor.Current = Cursors.Default
            End If
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox("program encountered problem .....likely due to incompatible data file format......" + vbCrLf + ex.Message, MsgBoxStyle.Exclamation, "Unexpected Error")
            lblStatus.Text = "File loading Failed"
        End Try
        Cursor.Current = Cursors.Default
        ResizeListBox()
        TextBox1.Visible = False
        pixHand.Visible = False
        txtSelectedItem.Visible = False
    End Sub

    ''' <summary>
    ''' Loads the preposition set and leaves only MenuItem11 checked.
    ''' </summary>
    Private Sub MenuItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem11.Click
        LoadPreposition()
        MenuItem2.Checked = False
        MenuItem4.Checked = False
        MenuItem5.Checked = False
        MenuItem10.Checked = False
        MenuItem11.Checked = True
        lblSelectedIndex.Focus()
        PanelReadMe.Visible = False
    End Sub

    Private Sub ContextMenu1_Popup(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub MenuItem13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MsgBox("You can help jalnoRix continue to develop this FREE software for the needy people around the world by giving feedback, suggestions and donations." & vbCrLf & vbCrLf & "Donation can be made online at http://www.faq-tools.example/myenglishfaq.aspx.", MsgBoxStyle.Information, "Feedback/Donation")
    End Sub


    Private Sub MenuItem14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Shows the usage tips under the title "ReadMe"; the text nearly matches the one in
        ' MenuItem17_Click.
        Dim mymsg
        mymsg = "(1) The textbox beside the moving eyes is LookUp. To start your search, type in the word or phrase. The red-X icon will appear when data is not available." & vbCrLf & "(2) To toggle between regular & small font sizes, click on the icon (with letter 'F') on the top right corner." & vbCrLf & "(3) To extend the selection drop-down list, click at the textbox beside the moving eyes."
        MsgBox(mymsg, MsgBoxStyle.Information, "ReadMe")
    End Sub

    Private Sub MenuItem16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem16.Click
        ' Exits only on Yes; No leaves the application running.
        If MsgBox("Thank you for using jalnoRix mobile software." & vbCrLf & "For more, visit http://www.faq-tools.example." & vbCrLf & vbCrLf & "Quit now?", MsgBoxStyle.ApplicationModal + MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Exit") = MsgBoxResult.Yes Then
            Application.Exit()
        End If
    End Sub

    Private Sub MenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem9.Click
        'about myEnglishFAQ
        PanelReadMe.BringToFront()
        PanelReadMe.Visible = True
        PanelReadMe.Top = 5
        PanelReadMe.Left = 5
        lblReadMe.Text = ""
        Dim newStr
        newStr = "myEnglishFAQ is FREE for personal use. The common English errors, confused words, irregular nouns, irregular verbs, prepositions, etc. are gathered from various sources. They do not represent the opinions of the author of .TT jalnoRix softDesign. When you have doubts, you undoubtedly need to check your dictionary."
        newStr = newStr & vbCrLf & vbCrLf & "Designed for its ultimate mobility as 'plug-and-use' for quick access, myEnglishFAQ is a reference tool intended for Windows Mobile & Windows users at anytime, anywhere! For those who are good at English, this small tool is not designed for you!"
        ' The stated rules match the parser: one "|" per line, and no blank lines, since reading
        ' stops at the first empty line. Alphabetical order matters because the lookup stops at
        ' the first prefix match.
        newStr = newStr & vbCrLf & vbCrLf & "You can create your own FAQ-formatted text (.txt) file using 'Notepad'. The following rules must be followed:"
        newStr = newStr & vbCrLf & "(1) the format is" & vbCrLf & "Word list1|Word description1." & vbCrLf & "Word list2|Word description2."
        newStr = newStr & vbCrLf & "(2) Word list and Word description must be separated by a '|'."
        newStr = newStr & vbCrLf & "(3) there shall be no line spacing in between lines, at the begining or end of the text file."
        newStr = newStr & vbCrLf & "(4) build the word list in an alphabetical order."
        newStr = newStr & vbCrLf & "___________________________"
        newStr = newStr & vbCrLf & "Build by SolsaRen."
        newStr = newStr & vbCrLf & "version history: 2007, 2011."
        lblReadMe.Text = newStr
    End Sub

    Private Sub MenuItem17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem17.Click
        Dim mymsg
        ' Usage tips for the lookup box, the font toggle and enlarging the list.
        mymsg = "(1) The textbox beside the moving eyes is LookUp. To start your search, type in the word or phrase. The red X icon will appear when data is not available." & vbCrLf & "(2) To toggle between regular & small font sizes, click on the icon (with the letter 'F') on the top right corner." & vbCrLf & "(3) To extend the selection drop-down list, click at the textbox beside the moving eyes."
        MsgBox(mymsg, MsgBoxStyle.Information, "Tips")
    End Sub

    Private Sub MenuItem18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem18.Click
        ' Shows a fixed information message.
        MsgBox("You can help jalnoRix continue to develop this software FREE for the needy people around the world by giving constructive feedback, suggestions and donations.", MsgBoxStyle.Information, "Feedback")
    End Sub

End Class
