' Fades a control's background and text colors between the system caption colors and the system
' control colors, and blocks the calling thread while it runs. With Hovering True the fade goes
' from Control and ControlText toward ActiveCaption and ActiveCaptionText. With False it goes the
' other way. Each channel moves in 15 rounded steps of one sixteenth of its total change, and the
' exact target colors are set once the loop ends.
Imports Microsoft.VisualBasic

Public Class Glow
    Public Sub SetActiveColor(ByVal ctrl As Control, ByVal Hovering As Boolean)
        Dim normalR, normalG, normalB, hoverR, hoverG, hoverB As Int16
        Dim normalTextR, normalTextG, normalTextB, hoverTextR, hoverTextG, hoverTextB As Int16
        Dim currentR, currentG, currentB, difR, difG, difB As Int16
        Dim currentTextR, currentTextG, currentTextB, difTextR, difTextG, difTextB As Int16

        Select Case Hovering
            Case False
                normalR = SystemColors.ActiveCaption.R
                normalG = SystemColors.ActiveCaption.G
                normalB = SystemColors.ActiveCaption.B

                normalTextR = SystemColors.ActiveCaptionText.R
                normalTextG = SystemColors.ActiveCaptionText.G
                normalTextB = SystemColors.ActiveCaptionText.B

                hoverR = SystemColors.Control.R
                hoverG = SystemColors.Control.G
                hoverB = SystemColors.Control.B

                hoverTextR = SystemColors.ControlText.R
                hoverTextG = SystemColors.ControlText.G
                hoverTextB = SystemColors.ControlText.B

            Case True
                normalR = SystemColors.Control.R
                normalG = SystemColors.Control.G
                normalB = SystemColors.Control.B

                normalTextR = SystemColors.ControlText.R
                normalTextG = SystemColors.ControlText.G
                normalTextB = SystemColors.ControlText.B

                hoverR = SystemColors.ActiveCaption.R
                hoverG = SystemColors.ActiveCaption.G
                hoverB = SystemColors.ActiveCaption.B

                hoverTextR = SystemColors.ActiveCaptionText.R
                hoverTextG = SystemColors.ActiveCaptionText.G
                hoverTextB = SystemColors.ActiveCaptionText.B
        End Select

        ' Math.Round uses banker's rounding here, so a change of 40 gives a step of 2 (2.5 rounds
        ' to even), and a change of -100 gives -6 (from -6.25).
        difR = Math.Round((hoverR - normalR) / 16, 0)
        difG = Math.Round((hoverG - normalG) / 16, 0)
        difB = Math.Round((hoverB - normalB) / 16, 0)

        difTextR = Math.Round((hoverTextR - normalTextR) / 16, 0)
        difTextG = Math.Round((hoverTextG - normalTextG) / 16, 0)
        difTextB = Math.Round((hoverTextB - normalTextB) / 16, 0)

        currentR = normalR
        currentG = normalG
        currentB = normalB

        currentTextR = normalTextR
        currentTextG = normalTextG
        currentTextB = normalTextB

        ' Fifteen steps of a sixteenth never land exactly on the target; for example 200 toward
        ' 100 stepping by -6 ends at 110, which the assignments after the loop correct.
        For stepCount As Int16 = 0 To 14
            currentR = currentR + difR
            currentG = currentG + difG
            currentB = currentB + difB

            currentTextR = currentTextR + difTextR
            currentTextG = currentTextG + difTextG
            currentTextB = currentTextB + difTextB

            ' Rounded steps can pass the target, so every channel is kept within 0 to 255.
            If currentR < 0 Then currentR = 0
            If currentG < 0 Then currentG = 0
            If currentB < 0 Then currentB = 0
            If currentTextR < 0 Then currentTextR = 0
            If currentTextG < 0 Then currentTextG = 0
            If currentTextB < 0 Then currentTextB = 0
            If currentR > 255 Then currentR = 255
            If currentG > 255 Then currentG = 255
            If currentB > 255 Then currentB = 255
            If currentTextR > 255 Then currentTextR = 255
            If currentTextG > 255 Then currentTextG = 255
            If currentTextB > 255 Then currentTextB = 255

            ' FromArgb throws ArgumentException for any channel outside 0 to 255, so the clamping
            ' must come before these calls.
            ctrl.BackColor = System.Drawing.Color.FromArgb(currentR, currentG, currentB)
            ctrl.ForeColor = System.Drawing.Color.FromArgb(currentTextR, currentTextG, currentTextB)
            ' Refresh repaints at once; the thread sleeps between steps and no paint messages are
            ' processed, so without it the intermediate colors would not be drawn.
            ctrl.Refresh()

            ' Delays shrink from 30 ms on the first step to 2 ms on the last, about 240 ms in
            ' total, so the fade speeds up toward the end.
            System.Threading.Thread.Sleep(30 - (stepCount * 2))
        Next

        ' Snaps to the exact target pair at the end of the direction chosen above.
        Select Case Hovering
            Case False
                ctrl.BackColor = System.Drawing.SystemColors.Control
                ctrl.ForeColor = System.Drawing.SystemColors.ControlText
            Case True
                ctrl.BackColor = System.Drawing.SystemColors.ActiveCaption
                ctrl.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        End Select

    End Sub
End Class
