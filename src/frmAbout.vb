''' <summary>
''' Shows the about box: on load it fills its picture boxes with the main form's first animation
''' frame and the executable's icon, link labels open their targets through OpenLink, and a timer
''' redraws a gradient-filled title on each tick, carrying the gradient offset and step between
''' ticks in fields.
''' </summary>
Public Class frmAbout
    Protected currentGradientShift As Integer = 10
    Protected gradientStep As Integer = 5
    Dim grfx As Graphics

    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        picRoach.BackgroundImage = frmMain.imgAnim.Images(0)
        picLogo.BackgroundImageLayout = ImageLayout.Center

        ' The icon is extracted twice, once for the window and once as a bitmap for the logo box.
        Me.Icon = Icon.ExtractAssociatedIcon(Application.ExecutablePath)
        picLogo.BackgroundImage = Icon.ExtractAssociatedIcon(Application.ExecutablePath).ToBitmap()
    End Sub

    Private Sub lblMailMe_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblMailMe.LinkClicked
        OpenLink("mailto:author@mail.example?subject=VKCockroachRun")
    End Sub

    Private Sub lblSite_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblSite.LinkClicked
        OpenLink("http://www.software.example")
    End Sub

    Private Sub OpenLink(ByVal url As String)
        Try
            ' Opening a URL this way relies on the shell finding a handler, and a Win32Exception
            ' sends it to the fallback below.
            Process.Start(url)
        Catch ex As System.ComponentModel.Win32Exception
            ' Mono's shell-execute of a URL fails even with an opener on PATH, so start the opener itself.
            Process.Start("xdg-open", url)
        End Try
    End Sub

    Private Sub tmrAnimateLogo_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrAnimateLogo.Tick
        ' Drawing on a CreateGraphics surface is not kept by the control, so the title is redrawn
        ' every tick.
        grfx = PicVKLogo.CreateGraphics()
        Dim drawFont As Font = New Font("Arial", 22, FontStyle.Bold, GraphicsUnit.Point)

        Dim sizeText As SizeF
        sizeText = grfx.MeasureString("GALDELIX Тарканьи бега", drawFont)

        Dim startPoint As PointF
        startPoint.X = (PicVKLogo.ClientSize.Width - sizeText.Width) / 2
        startPoint.Y = (PicVKLogo.ClientSize.Height - sizeText.Height) / 2

        Dim GradientStart As PointF
        GradientStart.X = 0
        GradientStart.Y = 0

        Dim GradientEnd As PointF
        ' Moving the gradient end along X changes the slant and width of the color bands across
        ' the text.
        GradientEnd.X = currentGradientShift
        GradientEnd.Y = 30

        Dim gradientBrush As Drawing2D.LinearGradientBrush
        gradientBrush = New Drawing2D.LinearGradientBrush(GradientStart, GradientEnd, Color.Brown, Color.Yellow)

        grfx.DrawString("GALDELIX Тарканьи бега", drawFont, gradientBrush, startPoint)
        gradientBrush.Dispose()
        drawFont.Dispose()
        grfx.Dispose()

        ' The offset runs 10, 15, … 500 by 5, then 496 down to -500 by -4, then back up by 4, and
        ' the equality checks below only work because each run lands exactly on ±500.
        currentGradientShift += gradientStep

        If currentGradientShift = 500 Then 'if shift reaches 500, then reverse the shift direction
            gradientStep = -4
        ElseIf currentGradientShift = -500 Then
            gradientStep = 4
        End If
    End Sub
End Class
