' A user control that draws a disc-shaped gauge: a blue-to-black radial disc, a translucent ring
' whose diameter grows with the stored megabyte value as a share of the disc capacity (4500 for
' DVD, 700 for CD), an orange hub, a hole in the back color and the percentage as text. Setting
' either the disc type or the value clamps the value to between 0 and the capacity of the current
' type, then calls Invalidate so OnPaint redraws from value_mb. The Resize handler keeps the
' control square, which OnPaint relies on since it uses Width for both axes.
Imports System.Drawing.Drawing2D

Public Class control

    ''' <summary>
    ''' Held as a Single; the String property valuemb converts to and from it.
    ''' </summary>
    Dim value_mb As Single = 0
    Dim default_type As type_of_disc = type_of_disc.DVD
    Dim disc_color As Object
    Enum type_of_disc
        DVD = 0
        CD = 1
    End Enum

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        MyClass.New()
        If (container IsNot Nothing) Then
            container.Add(Me)
        End If
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    <System.ComponentModel.CategoryAttribute("Control Properties")> _
Public Property Disc_Type() As type_of_disc
        Get
            Return default_type
        End Get
        Set(ByVal Value As type_of_disc)
            default_type = Value
            Select Case Value
                Case type_of_disc.DVD
                    ' Assigning through valuemb reruns that setter's clamp against the new type,
                    ' so switching to CD with 2000 stored leaves 700.
                    If valuemb < 0 Then
                        valuemb = 0
                    ElseIf valuemb > 4500 Then
                        valuemb = 4500

                    End If
                Case type_of_disc.CD
                    If valuemb < 0 Then
                        valuemb = 0
                    ElseIf valuemb > 700 Then
                        valuemb = 700
                    End If
            End Select
            Invalidate()
        End Set
    End Property
    <System.ComponentModel.CategoryAttribute("Control Properties")> _
Public Property valuemb() As String
        Get
            Return value_mb
        End Get
        Set(ByVal Value As String)

            ' An empty string is treated as zero.
            If Value = "" Then
                Value = 0
            ElseIf Disc_Type = type_of_disc.DVD Then
                If Value < 0 Then
                    Value = 0
                ElseIf Value > 4500 Then
                    Value = 4500
                End If
            ElseIf Disc_Type = type_of_disc.CD Then
                If Value < 0 Then
                    Value = 0
                ElseIf Value > 700 Then
                    Value = 700
                End If
            End If
            value_mb = Value
            Invalidate()
        End Set
    End Property
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaint(e)
        Dim xc As Single = Width / 2
        Dim ancho As Single = Width
        Dim ancho2 As Single = Width / 4
        Dim porc As Double
        Dim pat As GraphicsPath = New GraphicsPath()
        pat.AddEllipse(0, 0, ancho, ancho)
        Dim pthGb As PathGradientBrush = New PathGradientBrush(pat)
        pthGb.CenterColor = Color.Blue
        pthGb.SurroundColors = New Color() {Color.Black}
        e.Graphics.FillEllipse(pthGb, 0, 0, ancho, ancho)
        pthGb.Dispose()
        pat.Dispose()
        Dim ring_brush As SolidBrush = New SolidBrush(Color.FromArgb(102, 0, 100, 100))
        If Disc_Type = type_of_disc.DVD Then
            ' DVD example: 2250 gives porc 50; with Width 200, ancho_apro is 150 and ancho_barra
            ' is 0.5 * 150 + 50 = 125. The ring diameter ranges from the hub size (Width / 4) at
            ' 0% to the full Width at 100%.
            porc = Math.Round(100 * Val(value_mb) / 4500, 1)
            ' For Width 200 this gives 150, the span the ring can grow beyond the hub.
            Dim ancho_apro As Integer = Width - Width / 4
            Dim ancho_barra As Single = porc / 100 * ancho_apro + ancho2
            Dim centro As Single = ancho_barra / 2
            e.Graphics.FillEllipse(ring_brush, xc - centro, xc - centro, ancho_barra, ancho_barra)
        ElseIf Disc_Type = type_of_disc.CD Then
            porc = Math.Round(100 * Val(value_mb) / 700, 1)
            Dim ancho_apro As Integer = Width - Width / 4
            Dim ancho_barra As Single = porc / 100 * ancho_apro + ancho2
            Dim centro As Single = ancho_barra / 2
            e.Graphics.FillEllipse(ring_brush, xc - centro, xc - centro, ancho_barra, ancho_barra)
        End If
        ring_brush.Dispose()

        ' The hub has diameter Width / 4 and is centered on xc for both axes.
        Dim ancho_ajuste As Single = ancho2 / 2
        Using hub_brush As New SolidBrush(Color.FromArgb(102, 240, 96, 38))
            e.Graphics.FillEllipse(hub_brush, xc - ancho_ajuste, xc - ancho_ajuste, ancho2, ancho2)
        End Using

        ' The hole has diameter Width / 12 plus 10 pixels, painted in BackColor so it looks cut
        ' out.
        Dim ancho_ajuste2 As Single = (Width / 12)
        Dim centro2 As Single = ancho_ajuste2 / 2
        Using hole_brush As New SolidBrush(Me.BackColor)
            e.Graphics.FillEllipse(hole_brush, xc - centro2 - 5, xc - centro2 - 5, ancho_ajuste2 + 10, ancho_ajuste2 + 10)
        End Using
        Using label_font As New Font("Courier", 10, FontStyle.Bold)
            ' The label sits near the bottom-right corner. porc stays 0 if the type matched
            ' neither branch.
            e.Graphics.DrawString(CStr(porc) & "%", label_font, Brushes.Black, ancho - 40, ancho - 15)
        End Using
    End Sub
    Private Sub control_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Copying Height into Width and then back keeps the control square, with the height as the
        ' size.
        Width = Height
        Height = Width
    End Sub
End Class
