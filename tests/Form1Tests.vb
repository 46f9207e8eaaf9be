''' <summary>
''' The main window's jobs, through the real Form1 and its gauge as the program joins them.
''' </summary>
Public Class Form1Tests

    ''' <summary>
    ''' Showing the form raises its Load event, so start-up values are in place before a test reads
    ''' the controls.
    ''' </summary>
    Private Shared Function Shown() As Form1
        Dim f As New Form1
        f.Show()
        Return f
    End Function

    ''' <summary>
    ''' The lookup by name searches only the form's own Controls collection, so the gauge has to sit
    ''' directly on the form.
    ''' </summary>
    Private Shared Function Gauge(ByVal f As Form1) As control
        Return CType(f.Controls("Control1"), control)
    End Function

    ''' <summary>
    ''' Mirrors the user's steps: pick the disc (index 0 is DVD, 1 is CD), type the size, then press
    ''' Button1 to apply it.
    ''' </summary>
    Private Shared Sub SetSize(ByVal f As Form1, ByVal disc As Integer, ByVal typed As String)
        CType(f.Controls("ComboBox1"), ComboBox).SelectedIndex = disc
        f.Controls("txtmb").Text = typed
        CType(f.Controls("Button1"), Button).PerformClick()
    End Sub

    <Fact>
    Public Sub StartShowsAFullDvd()
        Using f = Shown()
            Assert.Equal(control.type_of_disc.DVD, Gauge(f).Disc_Type)
            Assert.Equal("4500", Gauge(f).valuemb)
            Assert.Equal(0, CType(f.Controls("ComboBox1"), ComboBox).SelectedIndex)
            Assert.Equal("4500", f.Controls("txtmb").Text)
        End Using
    End Sub

    <Fact>
    Public Sub SetPutsTheTypedSizeOnTheChosenDisc()
        Using f = Shown()
            SetSize(f, 0, "2250")
            Assert.Equal("2250", Gauge(f).valuemb)
            ' On CD the typed 900 is cut to 700, and empty text then gives "0".
            SetSize(f, 1, "900")
            Assert.Equal(control.type_of_disc.CD, Gauge(f).Disc_Type)
            Assert.Equal("700", Gauge(f).valuemb)
            SetSize(f, 1, "")
            Assert.Equal("0", Gauge(f).valuemb)
        End Using
    End Sub

    <Fact>
    Public Sub ChoosingCdCapsTheTypedSize()
        Using f = Shown()
            Dim combo = CType(f.Controls("ComboBox1"), ComboBox)
            f.Controls("txtmb").Text = "4500"
            ' Choosing CD alone, without pressing Button1, rewrites the typed 4500 to 700; an
            ' empty box stays empty rather than becoming "0".
            combo.SelectedIndex = 1
            Assert.Equal("700", f.Controls("txtmb").Text)
            combo.SelectedIndex = 0
            f.Controls("txtmb").Text = ""
            combo.SelectedIndex = 1
            Assert.Equal("", f.Controls("txtmb").Text)
        End Using
    End Sub

    <Fact>
    Public Sub AuthorDialogIsBuiltWithItsBackground()
        ' The dialog is only constructed, not shown.
        Using a As New frmauthor
            Assert.NotNull(a.BackgroundImage)
        End Using
    End Sub

End Class
