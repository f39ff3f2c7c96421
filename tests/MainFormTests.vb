Imports System.Drawing
Imports System.IO
Imports System.Linq
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' xUnit builds a new instance for every test, so each test gets its own freshly shown form and its
''' own temporary work folder, and Dispose removes both afterwards.
''' </summary>
Public Class MainFormTests
    Implements IDisposable

    ''' <summary>
    ''' The GUID in "N" format makes the folder name unique per instance, so no two tests read or
    ''' write each other's files.
    ''' </summary>
    Private ReadOnly work As String = Path.Combine(Path.GetTempPath(), "MPLogoCreatorTests." & Guid.NewGuid().ToString("N"))
    Private ReadOnly form As New MainForm()

    Public Sub New()
        Directory.CreateDirectory(work)
        ' Showing the form raises its Load event, which is what sets the default layers and sizes
        ' that LoadShowsDefaultLayersAndSizes checks.
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
        ' The recursive delete also removes the subfolders that the logo runs write.
        Directory.Delete(work, True)
    End Sub

    ''' <summary>
    ''' Searching all children reaches controls nested in tab pages; Single throws when no control
    ''' or several carry the name, and DirectCast throws on a wrong type, so either fails the test.
    ''' </summary>
    Private Function Find(Of T As Control)(name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    Private Function Folder(name As String) As String
        ' Creating a folder that already exists does nothing, so calling this twice with one name
        ' returns the same path.
        Return Directory.CreateDirectory(Path.Combine(work, name)).FullName
    End Function

    Private Shared Function DrawPng(file As String, color As Color) As String
        Using picture As New Bitmap(40, 40)
            ' Clearing the whole 40x40 bitmap makes every pixel read back as the given color.
            Graphics.FromImage(picture).Clear(color)
            picture.Save(file)
        End Using
        Return file
    End Function

    ' Runs an action of the form while a timer answers each modal window it opens, as a user would.
    Private Shared Sub Answering(action As Action, answer As Action(Of Form))
        ' The Windows Forms timer ticks on the UI thread, and a modal dialog's own message loop
        ' keeps it ticking while action is blocked waiting for that dialog.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   ' Only a dialog whose DialogResult is still None is answered,
                                   ' so a box that was answered but has not closed yet is not
                                   ' answered twice; each tick answers at most one window.
                                   Dim dialog = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Modal AndAlso f.DialogResult = DialogResult.None)
                                   If dialog IsNot Nothing Then answer(dialog)
                               End Sub
        timer.Start()
        Try
            action()
        Finally
            ' Stopping in Finally means a failing action cannot leave the timer answering dialogs
            ' in later code.
            timer.Stop()
        End Try
    End Sub

    Private Shared Sub Press(dialog As Form, text As String)
        ' Only direct child buttons with exactly this text count; Single fails if the dialog has
        ' none or several.
        dialog.Controls.OfType(Of Button)().Single(Function(b) b.Text = text).PerformClick()
    End Sub

    ' The texts of the message boxes that the action shows, each closed with OK.
    Private Shared Function Messages(action As Action) As List(Of String)
        ' Texts are added in the order the boxes appear, so an empty list means the action showed
        ' no message box.
        Dim shown As New List(Of String)
        Answering(action, Sub(box)
                              ' Mono's message box draws its text itself, so it is read from the box's field.
                              shown.Add(CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box)))
                              Press(box, "OK")
                          End Sub)
        Return shown
    End Function

    Private Sub OpenImage(button As String, file As String)
        Answering(Sub() Find(Of Button)(button).PerformClick(),
                  Sub(dialog)
                      ' The path is typed into whichever control has focus in the open dialog,
                      ' which must be its file name box.
                      dialog.ActiveControl.Text = file
                      Press(dialog, "Open")
                  End Sub)
    End Sub

    ' Fills a tab's folder boxes: a new sources folder with one.png (red) and two.png (lime), and a new,
    ' empty save folder, which it returns.
    Private Function Prepare(sourceBox As String, saveBox As String) As String
        Dim sources = Folder("sources"), saved = Folder("saved")
        DrawPng(Path.Combine(sources, "one.png"), Color.Red)
        DrawPng(Path.Combine(sources, "two.png"), Color.Lime)
        ' The DT boxes sit on the second tab, which is selected before they are filled.
        If sourceBox = "tbDTSourceLogos" Then Find(Of TabControl)("tabControl1").SelectedIndex = 1
        Find(Of TextBox)(sourceBox).Text = sources
        Find(Of TextBox)(saveBox).Text = saved
        Return saved
    End Function

    <Fact>
    Public Sub LoadShowsDefaultLayersAndSizes()
        Dim simple = Path.Combine(Application.StartupPath, "DeutschesLogoPackSource", "simple.png")
        ' The Tag of each layer holds the path its image was loaded from.
        For Each layer In {"picBGLayer", "picOverlayLayer"}
            Assert.NotNull(Find(Of PictureBox)(layer).Image)
            Assert.Equal(simple, Find(Of PictureBox)(layer).Tag)
        Next
        ' Both sequences are compared in order: width, height and offset of the first tab, then of
        ' the DT tab.
        Assert.Equal({"200", "200", "6", "200", "200", "6"},
                     {"tbWidth", "tbHeight", "tbOffset", "tbDTWidth", "tbDTHeight", "tbDTOffset"}.Select(Function(name) Find(Of MaskedTextBox)(name).Text))
    End Sub

    <Fact>
    Public Sub OpenImageLoadsTheChosenLayer()
        Dim file = DrawPng(Path.Combine(work, "layer.png"), Color.Blue)
        OpenImage("btLoadOverlay", file)
        Assert.Equal(file, Find(Of PictureBox)("picOverlayLayer").Tag)
        Assert.Equal(Color.Blue.ToArgb(), DirectCast(Find(Of PictureBox)("picOverlayLayer").Image, Bitmap).GetPixel(20, 20).ToArgb())
    End Sub

    <Fact>
    Public Sub FolderButtonPutsTheChosenFolderIntoItsBox()
        Dim chosen = Folder("chosen")
        Dim box = Find(Of TextBox)("tbSavePath")
        Dim pick = Sub(dialog As Form)
                       ' Walks the tree from My Computer down to the chosen folder, as a user clicks through it.
                       Dim tree = dialog.Controls.OfType(Of TreeView)().Single()
                       Dim node = tree.Nodes(0).Nodes.Cast(Of TreeNode)().Single(Function(n) n.Text = "My Computer")
                       node.Expand()
                       ' Splitting on "/" assumes a Unix-style path, e.g. "/tmp/X/chosen" gives
                       ' "tmp", "X", "chosen".
                       Dim segments = chosen.Split({"/"c}, StringSplitOptions.RemoveEmptyEntries)
                       ' Each drive is expanded in turn until one lists the path's first segment.
                       node = node.Nodes.Cast(Of TreeNode)().First(Function(drive)
                                                                         drive.Expand()
                                                                         Return drive.Nodes.Cast(Of TreeNode)().Any(Function(n) n.Text = segments(0))
                                                                     End Function)
                       ' One level is descended per segment; Single fails if a folder is not
                       ' listed.
                       For Each segment In segments
                           node.Expand()
                           node = node.Nodes.Cast(Of TreeNode)().Single(Function(n) n.Text = segment)
                       Next
                       tree.SelectedNode = node
                       Press(dialog, "OK")
                   End Sub
        Answering(Sub() Find(Of Button)("button2").PerformClick(), pick)
        Assert.Equal(chosen, box.Text)

        ' The second run presses Cancel, which must leave the box's text as it was.
        box.Text = "as it was"
        Answering(Sub() Find(Of Button)("button2").PerformClick(), Sub(dialog) Press(dialog, "Cancel"))
        Assert.Equal("as it was", box.Text)
    End Sub

    <Fact>
    Public Sub CreateLogosInsetsEachSourceBetweenTheLayers()
        Dim saved = Prepare("tbSourceLogo", "tbSavePath")
        OpenImage("btLoadBG", DrawPng(Path.Combine(work, "background.png"), Color.Blue))
        ' With 120x80 and offset 10, the centre (60,40) should show the source, while (5,75) lies
        ' inside the 10-pixel border and should show the blue background.
        Find(Of MaskedTextBox)("tbWidth").Text = "120"
        Find(Of MaskedTextBox)("tbHeight").Text = "80"
        Find(Of MaskedTextBox)("tbOffset").Text = "10"

        Assert.Empty(Messages(Sub() Find(Of Button)("btCreate").PerformClick()))

        For Each source In {Color.Red, Color.Lime}
            ' Each logo keeps its source's file name.
            Dim logo = Path.Combine(saved, If(source = Color.Red, "one.png", "two.png"))
            Using picture As New Bitmap(logo)
                Assert.Equal(New Size(120, 80), picture.Size)
                Assert.Equal(source.ToArgb(), picture.GetPixel(60, 40).ToArgb())
                Assert.Equal(Color.Blue.ToArgb(), picture.GetPixel(5, 75).ToArgb())
            End Using
        Next
    End Sub

    <Fact>
    Public Sub LogoPackWritesEveryStyle()
        Dim saved = Prepare("tbDTSourceLogos", "tbDTOutput")

        Assert.Empty(Messages(Sub() Find(Of Button)("btDTCreate").PerformClick()))

        ' The bitmap is disposed before the caller uses the result; Color is a value type, so the
        ' returned pixel stays valid.
        Dim pixel = Function(file As String, x As Integer, y As Integer)
                        Using picture As New Bitmap(file)
                            Return picture.GetPixel(x, y)
                        End Using
                    End Function
        Dim klassisch = pixel(Path.Combine(Application.StartupPath, "DeutschesLogoPackSource", "klassisch.png"), 0, 0)
        For Each style In {"simple", "klassisch", "modern"}
            ' Sorting the names makes the check independent of the order GetFiles returns them.
            Assert.Equal({"one.png", "two.png"}, Directory.GetFiles(Path.Combine(saved, style)).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f))
            ' Point (100,100) is the centre of the default 200x200 logo, where the red source
            ' shows in every style.
            Assert.Equal(Color.Red.ToArgb(), pixel(Path.Combine(saved, style, "one.png"), 100, 100).ToArgb())
        Next
        ' At corner (2,2) the klassisch logo takes the template's color, while the simple logo is
        ' fully transparent there.
        Assert.Equal(klassisch.ToArgb(), pixel(Path.Combine(saved, "klassisch", "one.png"), 2, 2).ToArgb())
        Assert.Equal(0, pixel(Path.Combine(saved, "simple", "one.png"), 2, 2).A)
    End Sub

    <Fact>
    Public Sub WikiLinkIsNotIncludedYet()
        ' The handler is called directly with Nothing for sender and arguments.
        Assert.Equal({"not included yet!"}, Messages(Sub() form.LinkLabel2LinkClicked(Nothing, Nothing)))
    End Sub

    <Theory>
    <InlineData("btCreate", "tbSourceLogo", "tbSavePath", False, True)>
    <InlineData("btCreate", "tbSourceLogo", "tbSavePath", True, False)>
    <InlineData("btCreate", "tbSourceLogo", "tbSavePath", False, False)>
    <InlineData("btDTCreate", "tbDTSourceLogos", "tbDTOutput", False, False)>
    Public Sub MissingFolderIsReportedAndNothingWritten(button As String, sourceBox As String, saveBox As String, sourceExists As Boolean, saveExists As Boolean)
        Dim saved = Prepare(sourceBox, saveBox)
        ' The sources folder holds the two PNGs, so it needs a recursive delete; the save folder
        ' is still empty.
        If Not sourceExists Then Directory.Delete(Find(Of TextBox)(sourceBox).Text, True)
        If Not saveExists Then Directory.Delete(saved)

        ' When both folders are missing, the source message is expected before the save message.
        Dim expected As New List(Of String)
        If Not sourceExists Then expected.Add("Source path not found !")
        If Not saveExists Then expected.Add("Save path not found !")
        Assert.Equal(expected, Messages(Sub() Find(Of Button)(button).PerformClick()))
        ' When the save folder exists, it must still be empty, proving nothing was written.
        Assert.True(Not saveExists OrElse Directory.GetFileSystemEntries(saved).Length = 0)
    End Sub

    <Theory>
    <InlineData("btCreate", "tbSourceLogo", "tbSavePath", "tbWidth")>
    <InlineData("btDTCreate", "tbDTSourceLogos", "tbDTOutput", "tbDTOffset")>
    Public Sub SizeThatIsNotANumberEndsTheRun(button As String, sourceBox As String, saveBox As String, sizeBox As String)
        Dim saved = Prepare(sourceBox, saveBox)
        Find(Of MaskedTextBox)(sizeBox).Text = "six"

        ' Exactly one message must appear, and no file may exist anywhere under the save folder,
        ' including style subfolders.
        Dim shown = Messages(Sub() Find(Of Button)(button).PerformClick())
        Assert.StartsWith("Error creating logos - ", Assert.Single(shown))
        Assert.Empty(Directory.GetFiles(saved, "*", SearchOption.AllDirectories))
    End Sub
End Class
