''' <summary>
''' Drives the real Form1 in a shown window, as the program runs it. Its private fields and Friend
''' controls are read by reflection.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    Private ReadOnly form As New WindowsApplication12.Form1()

    Public Sub New()
        ' The first paint runs Form1_Paint, which starts the first spin.
        form.Show()
        form.Refresh()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
    End Sub

    Private Function Member(name As String) As Object
        Const flags = BindingFlags.NonPublic Or BindingFlags.Instance
        Dim field = GetType(WindowsApplication12.Form1).GetField(name, flags)
        If field IsNot Nothing Then Return field.GetValue(form)
        Return GetType(WindowsApplication12.Form1).GetProperty(name, flags).GetValue(form)
    End Function

    Private Function Spinning() As Boolean
        Return Member("Timer1").Enabled OrElse Member("Timer2").Enabled OrElse Member("Timer3").Enabled
    End Function

    Private Sub WaitForStop()
        Dim deadline = Date.Now.AddSeconds(60)
        While Spinning()
            Assert.True(Date.Now < deadline, "the reels did not stop")
            Application.DoEvents()
            Threading.Thread.Sleep(1)
        End While
    End Sub

    ''' <summary>Each box holds the name of the picture in its reel's top tile.</summary>
    Private Sub AssertNames()
        Dim nam As String() = Member("nam")
        For reel = 1 To 3
            Dim picture = Member("pic" & reel & "no")(Member("col" & reel & "3"))
            Assert.Equal(nam(picture), Member("TextBox" & reel).Text)
        Next
    End Sub

    Private Sub ClickOn(name As String)
        Dim onClick = GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance)
        onClick.Invoke(Member(name), {EventArgs.Empty})
    End Sub

    Private Function Growth() As Single()
        Return {Member("ds1"), Member("ds2"), Member("ds3")}
    End Function

    <Fact>
    Public Sub FirstSpinStopsWithTheTopTilesNames()
        Assert.True(Spinning())
        WaitForStop()
        AssertNames()
        ' A later paint, as after a resize or an uncover, keeps the stopped reels and their names.
        form.Refresh()
        Assert.False(Spinning())
        AssertNames()
    End Sub

    <Fact>
    Public Sub ClickAfterTheStopSpinsAgainWithThatReelsSettings()
        WaitForStop()
        ClickOn("PictureBox1")
        Assert.True(Spinning())
        Assert.Equal(New Single() {1.04, 1.02, 1.06}, Growth())
        WaitForStop()
        AssertNames()
    End Sub

    <Fact>
    Public Sub ClickWhileSpinningChangesNothing()
        ClickOn("PictureBox1")
        Assert.Equal(New Single() {1.02, 1.04, 1.08}, Growth())
    End Sub
End Class
