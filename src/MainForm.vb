' Composites logo images in batches: each file in a source folder is drawn inset between a
' background picture and an overlay picture on a canvas of fixed size, then saved under its own
' name in an output folder. The first group of controls takes its background and overlay from the
' two picture boxes, whose Tag holds the file path that is reloaded at build time. The second
' group uses fixed template files under the startup folder and writes three variants into
' subfolders. The folder buttons fill the path text boxes, and MainFormLoad seeds the previews and
' the size and inset boxes that both builders read.
Imports System
Imports System.IO
Imports System.Drawing
Imports System.Drawing.Imaging
Partial Public Class MainForm
	
	Public Sub New()
		InitializeComponent()
	End Sub
	
	''' <summary>
	''' Lets the user pick a PNG for the background layer. BtCreateClick reads the path kept in Tag,
	''' not the image shown, so Tag must be set whenever the picture changes.
	''' </summary>
	Sub BtLoadBGClick(ByVal sender As Object, ByVal e As EventArgs)
		Dim OpenFileDialog1 As OpenFileDialog = New OpenFileDialog()
		OpenFileDialog1.Filter = "Image (*.png) |*.png;"
		If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
			picBGLayer.Load(OpenFileDialog1.FileName)
			picBGLayer.Tag = OpenFileDialog1.FileName
			' Only the last SizeMode stays in effect; Zoom scales the preview to fit the box while
			' keeping its aspect ratio.
			picBGLayer.SizeMode = PictureBoxSizeMode.CenterImage
			picBGLayer.SizeMode = PictureBoxSizeMode.Zoom
		End If
	End Sub
	
	''' <summary>
	''' Same as BtLoadBGClick, for the overlay layer. The overlay is drawn last, across the whole
	''' canvas, so only its transparent parts let the lower layers show through.
	''' </summary>
	Sub BtLoadOverlayClick(ByVal sender As Object, ByVal e As EventArgs)
		Dim OpenFileDialog1 As OpenFileDialog = New OpenFileDialog()
		OpenFileDialog1.Filter = "Image (*.png) |*.png;"
		If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
			picOverlayLayer.Load(OpenFileDialog1.FileName)
			picOverlayLayer.Tag = OpenFileDialog1.FileName
			picOverlayLayer.SizeMode = PictureBoxSizeMode.CenterImage
			picOverlayLayer.SizeMode = PictureBoxSizeMode.Zoom
		End If
	End Sub
	
	Sub MainFormLoad(ByVal sender As Object, ByVal e As EventArgs)
		' Both previews start with the same simple.png template from the DeutschesLogoPackSource
		' folder next to the executable. If that file is missing, Load throws here during form
		' load.
		picBGLayer.Load(Path.Combine(Application.StartupPath, "DeutschesLogoPackSource", "simple.png"))
		picBGLayer.Tag = Path.Combine(Application.StartupPath, "DeutschesLogoPackSource", "simple.png")
		picBGLayer.SizeMode = PictureBoxSizeMode.CenterImage
		picBGLayer.SizeMode = PictureBoxSizeMode.Zoom
		
		picOverlayLayer.Load(Path.Combine(Application.StartupPath, "DeutschesLogoPackSource", "simple.png"))
		picOverlayLayer.Tag = Path.Combine(Application.StartupPath, "DeutschesLogoPackSource", "simple.png")
		picOverlayLayer.SizeMode = PictureBoxSizeMode.CenterImage
		picOverlayLayer.SizeMode = PictureBoxSizeMode.Zoom
				
		' The integer values reach Text through implicit conversion, and the builders read them
		' back with CInt.
		tbHeight.Text = 200
		tbWidth.Text = 200
		' On a 200 pixel canvas, an inset of 6 on each side leaves the source logo 188 by 188
		' pixels; 6 is 3 percent of 200.
		tbOffset.Text = 6 '3% skalierung aufs Bild
		
		tbDTHeight.Text = 200
		tbDTWidth.Text = 200
		tbDTOffset.Text = 6 '3% skalierung aufs Bild
	End Sub
	
	Sub BtCreateClick(ByVal sender As Object, ByVal e As EventArgs)
		' And evaluates both checks. The Else branch tests each folder again, so one or both
		' warnings can appear.
		If Directory.Exists(tbSourceLogo.Text) And Directory.Exists(tbSavePath.Text) Then
		Try
			Dim strPath As String = tbSourceLogo.Text
			' Drops a trailing backslash unless the path is a drive root. C:\Logos\ (9 characters)
			' becomes C:\Logos, while C:\ (3 characters) is kept, because C: alone would mean the
			' drive's current directory.
			If strPath.EndsWith("\") And strPath.Length > 3 Then strPath = strPath.Substring(0, strPath.Length - 1)
			' Create a new instance of the DirectoryInfo class and pass as parameter
			' the folder that you would like to access
			Dim myInfoSource As DirectoryInfo = New DirectoryInfo(strPath)
			' Acces all the files in the directory that was passed to the class
			Dim myFileSources As FileInfo() = myInfoSource.GetFiles()
			' Loop through every file in the array
			Dim myFileSource As FileInfo
			' GetFiles returns every file in the folder, not only images. Any file that
			' Image.FromFile cannot read throws and ends the whole batch in the Catch; files
			' already saved stay in place.
			For Each myFileSource In myFileSources
				' All three layers are reloaded from disk for each source file and disposed after
				' drawing.
				Dim LogoBg As Image = Image.FromFile(CStr(picBGLayer.Tag))
				Dim LogoSrc As Image = Image.FromFile(myFileSource.FullName)
				Dim LogoOverlay As Image = Image.FromFile(CStr(picOverlayLayer.Tag))
				' CInt throws on empty or non-numeric text, and a zero size makes the Bitmap
				' constructor throw; both errors land in the Catch.
				Dim logo As Bitmap = New Bitmap(CInt(tbWidth.Text), CInt(tbHeight.Text))
				Dim ModLogoGraphics As Graphics = Graphics.FromImage(logo) ' Create Graphics object for alteration.
		        'DrawImage(Image, x-coordinate, y-coordinate, Width, Height) 
		        ModLogoGraphics.DrawImage(LogoBg, 0, 0, CInt(tbWidth.Text), CInt(tbHeight.Text))
		        ' The source is drawn inset by the offset on each side. With width 200 and offset
		        ' 6 it starts at x=6, y=6 and is 188 wide, ending at 194, so a 6 pixel border of
		        ' background stays visible.
		        ModLogoGraphics.DrawImage(LogoSrc, CInt(tbOffset.Text), CInt(tbOffset.Text), CInt(tbWidth.Text) - 2 * CInt(tbOffset.Text), CInt(tbHeight.Text) - 2 * CInt(tbOffset.Text))
		        ' The drawing order sets the stacking: background first, then the logo, then the
		        ' overlay on top across the full canvas.
		        ModLogoGraphics.DrawImage(LogoOverlay, 0, 0, CInt(tbWidth.Text), CInt(tbHeight.Text))
		        ModLogoGraphics.Dispose()
		        LogoBg.Dispose()
		        LogoSrc.Dispose()
		        LogoOverlay.Dispose()
				' The output keeps the source file name, including its extension, and goes
				' straight into the save folder.
				logo.Save(Path.Combine(tbSavePath.Text, Path.GetFileName(myFileSource.FullName))) 
				logo.Dispose()
			Next myFileSource
		Catch ex As Exception
			' The message shows the exception text and stack trace. The loop does not resume after
			' an error.
			MsgBox("Error creating logos - " & ex.Message & " - " & ex.StackTrace)
		End Try
		Else
			If Not Directory.Exists(tbSourceLogo.Text) Then MsgBox ("Source path not found !", vbCritical, "Warning...")
			If Not Directory.Exists(tbSavePath.Text) Then MsgBox ("Save path not found !", vbCritical, "Warning...")
		End If
	End Sub
	
	''' <summary>
	''' Builds three variants of every source logo from fixed template files next to the executable
	''' and ignores the picture-box choices. Each pass walks the same file list and writes into its
	''' own subfolder.
	''' </summary>
	Sub BtDTCreateClick(ByVal sender As Object, ByVal e As EventArgs)
	If Directory.Exists(tbDTSourceLogos.Text) And Directory.Exists(tbDTOutput.Text) Then
		Try
			Dim strPath As String = tbDTSourceLogos.Text
			If strPath.EndsWith("\") And strPath.Length > 3 Then strPath = strPath.Substring(0, strPath.Length - 1)
			' Create a new instance of the DirectoryInfo class and pass as parameter
			' the folder that you would like to access
			Dim myInfoSource As DirectoryInfo = New DirectoryInfo(strPath)
			' Acces all the files in the directory that was passed to the class
			Dim myFileSources As FileInfo() = myInfoSource.GetFiles()
			
			' Loop through every file in the array
			Dim myFileSource As FileInfo
			'=================================================================================================
			' Deutsches Logo Pack - Simple
			'=================================================================================================
			For Each myFileSource In myFileSources
				' Simple variant: the background template plus the inset logo, with no overlay
				' layer.
				Dim LogoBg As Image = Image.FromFile(Path.Combine(Application.StartupPath, "DeutschesLogoPackSource", "simple.png"))
				Dim LogoSrc As Image = Image.FromFile(myFileSource.FullName)
				Dim logo As Bitmap = New Bitmap(CInt(tbDTWidth.Text), CInt(tbDTHeight.Text))
				Dim ModLogoGraphics As Graphics = Graphics.FromImage(logo) ' Create Graphics object for alteration.
		        'DrawImage(Image, x-coordinate, y-coordinate, Width, Height) 
		        ModLogoGraphics.DrawImage(LogoBg, 0, 0, CInt(tbDTWidth.Text), CInt(tbDTHeight.Text))
		        ModLogoGraphics.DrawImage(LogoSrc, CInt(tbDTOffset.Text), CInt(tbDTOffset.Text), CInt(tbDTWidth.Text) - 2 * CInt(tbDTOffset.Text), CInt(tbDTHeight.Text) - 2 * CInt(tbDTOffset.Text))
		        ModLogoGraphics.Dispose()
		        LogoBg.Dispose()
		        LogoSrc.Dispose()
				' CreateDirectory returns without error when the folder already exists, so
				' repeating it for each file only creates the folder once.
				Directory.CreateDirectory(Path.Combine(tbDTOutput.Text, "simple"))
				logo.Save(Path.Combine(tbDTOutput.Text, "simple", Path.GetFileName(myFileSource.FullName)))
				logo.Dispose()
			Next myFileSource
			'=================================================================================================
			' Deutsches Logo Pack - Klassisch
			'=================================================================================================
			For Each myFileSource In myFileSources
				' The klassisch variant uses the same two-layer layout as simple, with a different
				' background template.
				Dim LogoBg As Image = Image.FromFile(Path.Combine(Application.StartupPath, "DeutschesLogoPackSource", "klassisch.png"))
				Dim LogoSrc As Image = Image.FromFile(myFileSource.FullName)
				Dim logo As Bitmap = New Bitmap(CInt(tbDTWidth.Text), CInt(tbDTHeight.Text))
				Dim ModLogoGraphics As Graphics = Graphics.FromImage(logo) ' Create Graphics object for alteration.
		        'DrawImage(Image, x-coordinate, y-coordinate, Width, Height) 
		        ModLogoGraphics.DrawImage(LogoBg, 0, 0, CInt(tbDTWidth.Text), CInt(tbDTHeight.Text))
		        ModLogoGraphics.DrawImage(LogoSrc, CInt(tbDTOffset.Text), CInt(tbDTOffset.Text), CInt(tbDTWidth.Text) - 2 * CInt(tbDTOffset.Text), CInt(tbDTHeight.Text) - 2 * CInt(tbDTOffset.Text))
		        ModLogoGraphics.Dispose()
		        LogoBg.Dispose()
		        LogoSrc.Dispose()
				Directory.CreateDirectory(Path.Combine(tbDTOutput.Text, "klassisch"))
				logo.Save(Path.Combine(tbDTOutput.Text, "klassisch", Path.GetFileName(myFileSource.FullName)))
				logo.Dispose()
			Next myFileSource
			'=================================================================================================
			' Deutsches Logo Pack - Modern
			'=================================================================================================
			For Each myFileSource In myFileSources
				' The modern variant adds an overlay template drawn over the logo, giving the same
				' three-layer stack as BtCreateClick.
				Dim LogoBg As Image = Image.FromFile(Path.Combine(Application.StartupPath, "DeutschesLogoPackSource", "modernBGLayer.png"))
				Dim LogoSrc As Image = Image.FromFile(myFileSource.FullName)
				Dim LogoOverlay As Image = Image.FromFile(Path.Combine(Application.StartupPath, "DeutschesLogoPackSource", "modernOverlayLayer.png"))
				Dim logo As Bitmap = New Bitmap(CInt(tbDTWidth.Text), CInt(tbDTHeight.Text))
				Dim ModLogoGraphics As Graphics = Graphics.FromImage(logo) ' Create Graphics object for alteration.
		        'DrawImage(Image, x-coordinate, y-coordinate, Width, Height) 
		        ModLogoGraphics.DrawImage(LogoBg, 0, 0, CInt(tbDTWidth.Text), CInt(tbDTHeight.Text))
		        ModLogoGraphics.DrawImage(LogoSrc, CInt(tbDTOffset.Text), CInt(tbDTOffset.Text), CInt(tbDTWidth.Text) - 2 * CInt(tbDTOffset.Text), CInt(tbDTHeight.Text) - 2 * CInt(tbDTOffset.Text))
		        ModLogoGraphics.DrawImage(LogoOverlay, 0, 0, CInt(tbDTWidth.Text), CInt(tbDTHeight.Text))
		        ModLogoGraphics.Dispose()
		        LogoBg.Dispose()
		        LogoSrc.Dispose()
		        LogoOverlay.Dispose()
				Directory.CreateDirectory(Path.Combine(tbDTOutput.Text, "modern"))
				logo.Save(Path.Combine(tbDTOutput.Text, "modern", Path.GetFileName(myFileSource.FullName)))
				logo.Dispose()
			Next myFileSource
		Catch ex As Exception
			' An error in any pass skips all later passes, so a failure during simple leaves
			' klassisch and modern unwritten.
			MsgBox("Error creating logos - " & ex.Message & " - " & ex.StackTrace)
		End Try
	Else
			If Not Directory.Exists(tbDTSourceLogos.Text) Then MsgBox ("Source path not found !", vbCritical, "Warning...")
			If Not Directory.Exists(tbDTOutput.Text) Then MsgBox ("Save path not found !", vbCritical, "Warning...")
	End If	
	End Sub
	
	Sub LinkLabel1LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs)
		' Opens the web page through the shell's default handler for the address.
		System.Diagnostics.Process.Start("http://de.team-mediaportal.com/erweiterungen/logos/deutsches-logo-pack")
	End Sub
	
	Sub LinkLabel2LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs)
		' Only shows a notice; this link triggers nothing else.
		MsgBox("not included yet!")
	End Sub
	
	Sub Button1Click(ByVal sender As Object, ByVal e As EventArgs)
		' The four folder buttons share this pattern and differ only in which text box receives
		' the chosen path; this one fills tbSourceLogo.
		Dim fbd As New FolderBrowserDialog
		 With fbd
                ' RootFolder Desktop limits browsing to the desktop tree, and SelectedPath sets
                ' the folder highlighted when the dialog opens.
                .RootFolder = Environment.SpecialFolder.Desktop
                .SelectedPath = "c:\windows"
                .Description = "Select the source directory"
                ' Cancel leaves the text box unchanged.
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    tbSourceLogo.Text = .SelectedPath
                End If
		End With
	End Sub
	
	''' <summary>
	''' Fills tbSavePath, the output folder for BtCreateClick.
	''' </summary>
	Sub Button2Click(ByVal sender As Object, ByVal e As EventArgs)
		Dim fbd As New FolderBrowserDialog
		 With fbd
                .RootFolder = Environment.SpecialFolder.Desktop
                .SelectedPath = "c:\windows"
                .Description = "Select the source directory"
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    tbSavePath.Text = .SelectedPath
                End If
		End With
	End Sub
	
	''' <summary>
	''' Fills tbDTSourceLogos, the input folder for BtDTCreateClick.
	''' </summary>
	Sub Button4Click(ByVal sender As Object, ByVal e As EventArgs)
		Dim fbd As New FolderBrowserDialog
		 With fbd
                .RootFolder = Environment.SpecialFolder.Desktop
                .SelectedPath = "c:\windows"
                .Description = "Select the source directory"
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    tbDTSourceLogos.Text = .SelectedPath
                End If
		End With
	End Sub
	
	''' <summary>
	''' Fills tbDTOutput, the folder under which BtDTCreateClick creates its variant subfolders.
	''' </summary>
	Sub Button3Click(ByVal sender As Object, ByVal e As EventArgs)
		Dim fbd As New FolderBrowserDialog
		 With fbd
                .RootFolder = Environment.SpecialFolder.Desktop
                .SelectedPath = "c:\windows"
                .Description = "Select the source directory"
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                   tbDTOutput.Text = .SelectedPath
                End If
		End With
	End Sub
	
End Class
