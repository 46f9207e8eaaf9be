''' <summary>
''' The gauge's rules that the main window's jobs rest on.
''' </summary>
Public Class ControlTests

    ''' <summary>
    ''' With the default disc type the cap is 4500, and after switching to CD it is 700. Values
    ''' above the cap clamp down to it, and negative or empty text becomes "0".
    ''' </summary>
    <Fact>
    Public Sub ValuembClampsToTheDiscCapacity()
        Using c As New control
            c.valuemb = "5000"
            Assert.Equal("4500", c.valuemb)
            c.valuemb = "-3"
            Assert.Equal("0", c.valuemb)
            c.Disc_Type = control.type_of_disc.CD
            c.valuemb = "701"
            Assert.Equal("700", c.valuemb)
            c.valuemb = "-1"
            Assert.Equal("0", c.valuemb)
            c.valuemb = ""
            Assert.Equal("0", c.valuemb)
        End Using
    End Sub

    <Fact>
    Public Sub SwitchingToCdReclampsTheValue()
        Using c As New control
            c.valuemb = "4000"
            ' Changing Disc_Type alone clamps the stored value again, so 4000 drops to 700 without
            ' assigning valuemb.
            c.Disc_Type = control.type_of_disc.CD
            Assert.Equal("700", c.valuemb)
        End Using
    End Sub

    <Fact>
    Public Sub ResizeKeepsTheControlSquare()
        Using c As New control
            c.Size = New Size(200, 200)
            ' Setting only Height makes Width follow, so 200x200 becomes 120x120.
            c.Height = 120
            Assert.Equal(120, c.Width)
        End Using
    End Sub

End Class
