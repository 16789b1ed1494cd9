<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Each job driven through the program's default MainForm, the one Math.vb reads; modal boxes and
' dialogs are answered from a timer that ticks inside their loop.
Public Class JobTests

    ''' <summary>
    ''' Every test drives this one shared form, so text set by an earlier test is still there in the
    ''' next. That is why each test fills in every box it relies on.
    ''' </summary>
    Private Shared ReadOnly Property Window As Arma_3_FOV_Changer.MainForm
        Get
            Return Global.Arma_3_FOV_Changer.My.MyProject.Forms.MainForm
        End Get
    End Property

    ''' <summary>
    ''' The timer is started before act because act blocks inside a modal loop. The tick stops the
    ''' timer first, so answer runs only once. The last entry of OpenForms is taken as the newest
    ''' box or dialog.
    ''' </summary>
    Private Shared Sub WhileOpen(act As Action, answer As Action(Of Form))
        Dim timer As New Timer With {.Interval = 300}
        AddHandler timer.Tick, Sub()
                                   timer.Stop()
                                   answer(Application.OpenForms(Application.OpenForms.Count - 1))
                               End Sub
        timer.Start()
        act()
    End Sub

    ''' <summary>
    ''' Searches depth first: direct children of type T come before those nested deeper. The result
    ''' is empty when no control matches.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(parent As Control) As IEnumerable(Of T)
        Return parent.Controls.OfType(Of T).Concat(parent.Controls.Cast(Of Control).SelectMany(Function(c) Find(Of T)(c)))
    End Function

    ''' <summary>
    ''' Fills in a 1920 by 1080, 16:9 screen, clicks button2, reads the shown box's private
    ''' msgbox_text field through reflection, closes the box and returns that text.
    ''' </summary>
    Private Shared Function ChangeFov(fov As String, profile As String) As String
        Dim message As String = Nothing
        Window.Show()
        Window.bxWidth.Text = "1920"
        Window.bxHeight.Text = "1080"
        Window.awide.Text = "16"
        Window.ahigh.Text = "9"
        Window.bxwFov.Text = fov
        Window.textBox1.Text = profile
        WhileOpen(AddressOf CType(Window.Controls("button2"), Button).PerformClick,
                  Sub(box)
                      message = CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box))
                      box.Close()
                  End Sub)
        Return message
    End Function

    ''' <summary>
    ''' Writes a fresh temp profile with two fov lines between a version line and a volume line,
    ''' each ended by CRLF.
    ''' </summary>
    Private Shared Function Profile() As String
        Dim path = IO.Path.GetTempFileName()
        IO.File.WriteAllText(path, "version=1;" & vbCrLf & "fovTop=0.75;" & vbCrLf & "fovLeft=1.0;" & vbCrLf & "volume=0.5;" & vbCrLf)
        Return path
    End Function

    <Fact>
    Public Sub MainWindowOpensAsTheProgramStartsIt()
        Dim title As String = Nothing, isDefault As Boolean, art As New List(Of Object)
        ' Run with no arguments starts the program. Closing the form that shows ends Run's loop,
        ' so act returns.
        WhileOpen(Sub() Call New Global.Arma_3_FOV_Changer.My.MyApplication().Run(New String() {}),
                  Sub(form)
                      title = form.Text
                      isDefault = form Is Window
                      art.Add(CType(form.Controls("pictureBox1"), PictureBox).Image)
                      art.Add(CType(form.Controls("pictureBox2"), PictureBox).Image)
                      form.Close()
                  End Sub)
        Assert.Equal("Arma FOV Changer", title)
        Assert.True(isDefault)
        Assert.All(art, Sub(image) Assert.NotNull(image))
    End Sub

    <Fact>
    Public Sub SelectProfilePutsThePickedFileInTheBoxAndCancelKeepsIt()
        Dim path = Profile()
        Window.Show()
        Window.textBox1.Text = "earlier.Profile"
        WhileOpen(AddressOf Window.button1.PerformClick,
                  Sub(dialog)
                      ' The file-name field is the dialog's combo box that accepts typed text.
                      ' Typing the path there and pressing Open picks that file.
                      Find(Of ComboBox)(dialog).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                      Find(Of Button)(dialog).First(Function(b) b.Text.Contains("Open")).PerformClick()
                  End Sub)
        Assert.Equal(path, Window.textBox1.Text)
        ' A cancelled dialog must leave the previous choice in the box.
        WhileOpen(AddressOf Window.button1.PerformClick,
                  Sub(dialog) Find(Of Button)(dialog).First(Function(b) b.Text.Contains("Cancel")).PerformClick())
        Assert.Equal(path, Window.textBox1.Text)
    End Sub

    <Fact>
    Public Sub ChangeFovShowsTheVerticalAngleAndRewritesOnlyTheFovLines()
        Dim path = Profile()
        Assert.Equal("Arma Updated with FOV of 90 degrees!", ChangeFov("90", path))
        ' 2·atan(tan 45° × 9/16) ≈ 58.7, which rounds to 59.
        Assert.Equal("59", Window.testbx1.Text)
        ' Blank lines are dropped before comparing. Only fovTop and fovLeft change, and 1.83 /
        ' 1.03 ≈ 16/9.
        Assert.Equal({"version=1;", "fovTop=1.03;", "fovLeft=1.83;", "volume=0.5;"}, IO.File.ReadAllLines(path).Where(Function(l) l <> ""))
    End Sub

    <Fact>
    Public Sub ChangeFovWritesDecimalDotsUnderADecimalCommaCulture()
        Dim path = Profile()
        Dim before = Threading.Thread.CurrentThread.CurrentCulture
        ' de-DE would format 1.03 as 1,03, so this checks that dots are written anyway.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
        Try
            ChangeFov("90", path)
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = before
        End Try
        Dim written = IO.File.ReadAllText(path)
        Assert.Contains("fovTop=1.03;", written)
        Assert.Contains("fovLeft=1.83;", written)
    End Sub

    <Fact>
    Public Sub ChangeFovSaysCheckYourSettingsForAFovThatIsNoNumberOrAnEmptyPath()
        Dim path = Profile()
        Dim before = IO.File.ReadAllText(path)
        Assert.Equal("Check your settings!", ChangeFov("ninety", path))
        ' A rejected FOV must leave the file byte for byte as it was.
        Assert.Equal(before, IO.File.ReadAllText(path))
        Assert.Equal("Check your settings!", ChangeFov("90", ""))
    End Sub

End Class
