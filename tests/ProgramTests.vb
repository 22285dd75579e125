<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The tests share the files at CopyPath and Wallpaper and the thread's Application state, so the
''' assembly attribute above runs them one at a time.
''' </summary>
Public Class ProgramTests

    Shared ReadOnly CopyPath As String = Path.Combine(Path.GetTempPath(), "0255265354.jpg")
    ''' <summary>
    ''' A relative path, so it resolves against the test run's current directory.
    ''' </summary>
    Const Wallpaper As String = "wallpaper.jpg"

    ''' <summary>
    ''' Starts the program as its Sub Main does, through My.Application and its OnCreateMainForm,
    ''' hands the main form to <paramref name="use"/> once the form is up, then closes it. Fails on
    ''' any error that the form raised on the way.
    ''' </summary>
    Private Shared Sub RunProgram(use As Action(Of Form))
        Dim program As Assembly = GetType(Desktop_Background_Changer__Cars_Edition_.Form1).Assembly
        ' The True argument lets Activator use a non-public constructor; Run then starts the
        ' program as Sub Main would.
        Dim application As Object = Activator.CreateInstance(program.GetType("Desktop_Background_Changer__Cars_Edition_.My.MyApplication"), True)
        Dim errors As New List(Of Exception)
        ' Errors from the form's event handlers arrive here instead of escaping Run.
        Dim onError As Threading.ThreadExceptionEventHandler = Sub(sender, e) errors.Add(e.Exception)
        Dim onIdle As EventHandler =
            Sub(sender, e)
                ' Idle fires again and again, so the handler unhooks itself to run only once.
                RemoveHandler System.Windows.Forms.Application.Idle, onIdle
                ' The first open form is the main form that Run created.
                Dim form As Form = System.Windows.Forms.Application.OpenForms(0)
                Try
                    use(form)
                Catch ex As Exception
                    errors.Add(ex)
                End Try
                form.Close()
                ' A form whose closing failed stays open: dispose it, so that Run returns.
                If Not form.IsDisposed Then form.Dispose()
            End Sub
        AddHandler System.Windows.Forms.Application.ThreadException, onError
        AddHandler System.Windows.Forms.Application.Idle, onIdle
        Try
            application.Run(New String() {})
        Finally
            RemoveHandler System.Windows.Forms.Application.ThreadException, onError
        End Try
        ' Errors are thrown only after Run has returned, so the form is always gone first.
        If errors.Count > 0 Then Throw New AggregateException(errors)
    End Sub

    ''' <summary>
    ''' Reads the centre pixel, e.g. (100, 50) for a 200×100 image; copying into a Bitmap makes this
    ''' work for any Image.
    ''' </summary>
    Private Shared Function Colour(image As Image) As Color
        Using bitmap As New Bitmap(image)
            Return bitmap.GetPixel(bitmap.Width \ 2, bitmap.Height \ 2)
        End Using
    End Function

    Private Shared Sub AssertWallpaperShows(button As Control)
        Dim expected As Color = Colour(button.BackgroundImage)
        Dim actual As Color
        ' Reading the bytes into memory leaves the file unlocked, so the program can overwrite it
        ' on the next pick.
        Using image As Image = Image.FromStream(New MemoryStream(File.ReadAllBytes(Wallpaper)))
            actual = Colour(image)
        End Using
        ' Allows JPEG re-encoding drift: (100,50,30) against (108,45,40) sums to 8+5+10=23 and
        ' passes.
        Assert.InRange(Math.Abs(CInt(actual.R) - expected.R) + Math.Abs(CInt(actual.G) - expected.G) + Math.Abs(CInt(actual.B) - expected.B), 0, 24)
    End Sub

    ''' <summary>
    ''' xUnit makes a new instance per test, so each test starts with neither file present.
    ''' </summary>
    Public Sub New()
        File.Delete(CopyPath)
        File.Delete(Wallpaper)
    End Sub

    <Fact>
    Public Sub StartShowsTheWindowWithTwentyPicturesAndTheStoreLink()
        RunProgram(
            Sub(form)
                Assert.Equal("Desktop Background Changer", form.Text)
                Assert.True(form.Visible)
                Dim colours As New HashSet(Of Color)
                For number As Integer = 1 To 20
                    colours.Add(Colour(form.Controls("Button" & number).BackgroundImage))
                Next
                ' Twenty distinct centre colours show that each button carries its own picture.
                Assert.Equal(20, colours.Count)
                Assert.Equal("Mega Store", form.Controls("LinkLabel1").Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub PickingAPictureMakesItTheWallpaper()
        RunProgram(
            Sub(form)
                Dim third As Button = form.Controls("Button3"), sixteenth As Button = form.Controls("Button16")
                third.PerformClick()
                Assert.True(File.Exists(CopyPath))
                AssertWallpaperShows(third)
                ' A second pick checks that a later choice replaces the first.
                sixteenth.PerformClick()
                AssertWallpaperShows(sixteenth)
            End Sub)
    End Sub

    <Fact>
    Public Sub ClosingAfterAPickDeletesTheJpeg()
        RunProgram(Sub(form) CType(form.Controls("Button1"), Button).PerformClick())
        Assert.True(File.Exists(Wallpaper))
        Assert.False(File.Exists(CopyPath))
    End Sub

    <Fact>
    Public Sub ClosingWithNoPickIsNoError()
        ' With no pick, the test passes only if closing raises no error.
        RunProgram(Sub(form) Assert.False(File.Exists(CopyPath)))
    End Sub

End Class
