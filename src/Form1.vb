''' <summary>
''' Sets the Windows desktop wallpaper to one of the images shown as button backgrounds. Each of the
''' twenty click handlers saves its own button's BackgroundImage as a JPEG to a single fixed file in
''' the user's temp folder. It then passes that file to SystemParametersInfo, which tells Windows to
''' use it as the wallpaper and to keep the setting. All handlers write to the same path, so the
''' most recent click replaces the previous file. When the form closes, that temp file is deleted,
''' and the link label opens a web page in the default browser.
''' </summary>
Public Class Form1

    Dim file_name As String
    ''' <summary>
    ''' Every click handler sets this to the same temp-folder path just before using it, so no value
    ''' carries over from one click to the next.
    ''' </summary>
    Dim copy_path As String
    ''' <summary>
    ''' The Declare uses the ANSI entry point, so lpvParam is marshalled as an ANSI string. A temp
    ''' path with characters outside the system code page may not reach Windows intact.
    ''' </summary>
    Private Declare Function SystemParametersInfo Lib "user32" Alias "SystemParametersInfoA" (ByVal uAction As Int32, ByVal uParam As Int32, ByVal lpvParam As String, ByVal fuWinIni As Int32) As Int32

    ''' <summary>
    ''' The path is built as GetTempPath plus the fixed file name. For example, if GetTempPath
    ''' returns a folder ending in \Temp\, Path.Combine appends the name directly without adding
    ''' another separator.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        copy_path = (System.IO.Path.Combine(System.IO.Path.GetTempPath(), "0255265354.jpg"))
        ' The image is written as JPEG whatever format it was loaded in, and an existing file at
        ' the same path is replaced. If the button has no BackgroundImage, Save is called on
        ' Nothing and a NullReferenceException is raised before the wallpaper call.
        Me.Button1.BackgroundImage.Save(copy_path, System.Drawing.Imaging.ImageFormat.Jpeg)
        ' The value 20 is SPI_SETDESKWALLPAPER, and uParam is unused for that action. The value 3
        ' is SPIF_UPDATEINIFILE (1) plus SPIF_SENDCHANGE (2), so the new wallpaper is saved in the
        ' user profile and announced to running windows. The return value is not checked, so a
        ' failed call leaves the old wallpaper with no message.
        SystemParametersInfo(20, 0, copy_path, 3)

    End Sub

    ''' <summary>
    ''' This handler and the ones after it repeat Button1's three steps with their own button. Any
    ''' change to the file name, image format or flags has to be made in all twenty handlers and in
    ''' FormClosing to stay consistent.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        copy_path = (System.IO.Path.Combine(System.IO.Path.GetTempPath(), "0255265354.jpg"))
        Me.Button2.BackgroundImage.Save(copy_path, System.Drawing.Imaging.ImageFormat.Jpeg)
        SystemParametersInfo(20, 0, copy_path, 3)

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        copy_path = (System.IO.Path.Combine(System.IO.Path.GetTempPath(), "0255265354.jpg"))
        Me.Button3.BackgroundImage.Save(copy_path, System.Drawing.Imaging.ImageFormat.Jpeg)
        SystemParametersInfo(20, 0, copy_path, 3)

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        copy_path = (System.IO.Path.Combine(System.IO.Path.GetTempPath(), "0255265354.jpg"))
        Me.Button4.BackgroundImage.Save(copy_path, System.Drawing.Imaging.ImageFormat.Jpeg)
        SystemParametersInfo(20, 0, copy_path, 3)

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click

        copy_path = (System.IO.Path.Combine(System.IO.Path.GetTempPath(), "0255265354.jpg"))
        Me.Button5.BackgroundImage.Save(copy_path, System.Drawing.Imaging.ImageFormat.Jpeg)
        SystemParametersInfo(20, 0, copy_path, 3)

    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click

        copy_path = (System.IO.Path.Combine(System.IO.Path.GetTempPath(), "0255265354.jpg"))
        Me.Button6.BackgroundImage.Save(copy_path, System.Drawing.Imaging.ImageFormat.Jpeg)
        SystemParametersInfo(20, 0, copy_path, 3)

    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click

        copy_path = (System.IO.Path.Combine(System.IO.Path.GetTempPath(), "0255265354.jpg"))
        Me.Button7.BackgroundImage.Save(copy_path, System.Drawing.Imaging.ImageFormat.Jpeg)
        SystemParametersInfo(20, 0, copy_path, 3)

    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click

        copy_path = (System.IO.Path.Combine(System.IO.Path.GetTempPath(), "0255265354.jpg"))
        Me.Button8.BackgroundImage.Save(copy_path, System.Drawing.Imaging.ImageFormat.Jpeg)
        SystemParametersInfo(20, 0, copy_path, 3)

    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click

        copy_path = (System.IO.Path.Combine(System.IO.Path.GetTempPath(), "0255265354.jpg"))
        Me.Button9.BackgroundImage.Save(copy_path, System.Drawing.Imaging.ImageFormat.Jpeg)
        SystemParametersInfo(20, 0, copy_path, 3)

    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click

        copy_path = (System.IO.Path.Combine(System.IO.Path.GetTempPath(), "0255265354.jpg"))
        Me.Button10.BackgroundImage.Save(copy_path, System.Drawing.Imaging.ImageFormat.Jpeg)
        SystemParametersInfo(20, 0, copy_path, 3)

    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click

        copy_path = (System.IO.Path.Combine(System.IO.Path.GetTempPath(), "0255265354.jpg"))
        Me.Button11.BackgroundImage.Save(copy_path, System.Drawing.Imaging.ImageFormat.Jpeg)
        SystemParametersInfo(20, 0, copy_path, 3)

    End Sub

    ''' <summary>
    ''' Each handler reads only its own button's image, so the button an image is assigned to in the
    ''' designer decides which wallpaper that button sets.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click

        copy_path = (System.IO.Path.Combine(System.IO.Path.GetTempPath(), "0255265354.jpg"))
        Me.Button12.BackgroundImage.Save(copy_path, System.Drawing.Imaging.ImageFormat.Jpeg)
        SystemParametersInfo(20, 0, copy_path, 3)

    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click

        copy_path = (System.IO.Path.Combine(System.IO.Path.GetTempPath(), "0255265354.jpg"))
        Me.Button13.BackgroundImage.Save(copy_path, System.Drawing.Imaging.ImageFormat.Jpeg)
        SystemParametersInfo(20, 0, copy_path, 3)

    End Sub

    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click

        copy_path = (System.IO.Path.Combine(System.IO.Path.GetTempPath(), "0255265354.jpg"))
        Me.Button14.BackgroundImage.Save(copy_path, System.Drawing.Imaging.ImageFormat.Jpeg)
        SystemParametersInfo(20, 0, copy_path, 3)

    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click

        copy_path = (System.IO.Path.Combine(System.IO.Path.GetTempPath(), "0255265354.jpg"))
        Me.Button15.BackgroundImage.Save(copy_path, System.Drawing.Imaging.ImageFormat.Jpeg)
        SystemParametersInfo(20, 0, copy_path, 3)

    End Sub

    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click

        copy_path = (System.IO.Path.Combine(System.IO.Path.GetTempPath(), "0255265354.jpg"))
        Me.Button16.BackgroundImage.Save(copy_path, System.Drawing.Imaging.ImageFormat.Jpeg)
        SystemParametersInfo(20, 0, copy_path, 3)

    End Sub

    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click

        copy_path = (System.IO.Path.Combine(System.IO.Path.GetTempPath(), "0255265354.jpg"))
        Me.Button17.BackgroundImage.Save(copy_path, System.Drawing.Imaging.ImageFormat.Jpeg)
        SystemParametersInfo(20, 0, copy_path, 3)

    End Sub

    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click

        copy_path = (System.IO.Path.Combine(System.IO.Path.GetTempPath(), "0255265354.jpg"))
        Me.Button18.BackgroundImage.Save(copy_path, System.Drawing.Imaging.ImageFormat.Jpeg)
        SystemParametersInfo(20, 0, copy_path, 3)

    End Sub

    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click

        copy_path = (System.IO.Path.Combine(System.IO.Path.GetTempPath(), "0255265354.jpg"))
        Me.Button19.BackgroundImage.Save(copy_path, System.Drawing.Imaging.ImageFormat.Jpeg)
        SystemParametersInfo(20, 0, copy_path, 3)

    End Sub

    ''' <summary>
    ''' This is the last of the twenty identical handlers, and the same shared temp file is
    ''' overwritten here.
    ''' </summary>
    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click

        copy_path = (System.IO.Path.Combine(System.IO.Path.GetTempPath(), "0255265354.jpg"))
        Me.Button20.BackgroundImage.Save(copy_path, System.Drawing.Imaging.ImageFormat.Jpeg)
        SystemParametersInfo(20, 0, copy_path, 3)

    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Process.Start with a URL passes it to the shell, which opens it in the user's default
        ' browser. An exception is raised if no handler for the address is registered.
        System.Diagnostics.Process.Start("http://store.example/")
    End Sub

    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' The path is rebuilt here instead of reading copy_path, because copy_path is still
        ' Nothing if no button was clicked. The FileExists check keeps DeleteFile from raising an
        ' exception when no wallpaper file was ever written.
        If My.Computer.FileSystem.FileExists(System.IO.Path.Combine(System.IO.Path.GetTempPath(), "0255265354.jpg")) Then
            My.Computer.FileSystem.DeleteFile(System.IO.Path.Combine(System.IO.Path.GetTempPath(), "0255265354.jpg"))
        End If
    End Sub

    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Focus moves to the link label at startup so that no wallpaper button starts focused.
        ' Otherwise a stray Space key press would change the desktop.
        Me.LinkLabel1.Select()
    End Sub
End Class
