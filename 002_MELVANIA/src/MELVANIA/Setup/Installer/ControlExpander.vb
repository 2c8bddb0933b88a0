' Animates a control's client height toward a target using a WinForms timer, keeping the width
' unchanged. BeginResize records the target and a step of one fifth of the remaining distance,
' then starts the timer. Each 50 ms tick moves the height one step, and once the next step would
' reach or pass the target it snaps to the target and stops the timer.
Imports System.Windows.Forms

Namespace MELVANIA.Setup.Installer
    Public Class ControlExpander
        Implements IDisposable

        Private WithEvents mtmrClientHeight As Timer
        Private mobjControl As Control
        Private mintFinalClientHeight As Integer
        Private mintStep As Integer

        Friend Sub New(objControl As Control)
            mobjControl = objControl
            mtmrClientHeight = New Timer()
            mtmrClientHeight.Interval = 50
        End Sub

        Friend Sub BeginResize(intFinalClientHeight As Integer)
            mintFinalClientHeight = intFinalClientHeight
            ' Example: going from height 100 to 300 gives a step of 40, so ticks produce 140, 180,
            ' 220, 260, then 300 and stop, about 250 ms in all; a distance under 5 would give a
            ' step of 0, hence the floor of 1 below.
            mintStep = Math.Abs(mintFinalClientHeight - mobjControl.ClientSize.Height) \ 5
            If (mintStep < 1) Then mintStep = 1
            mtmrClientHeight.Start()
        End Sub

        Friend Sub SetControlHeight(intClientHeight As Integer)
            mobjControl.ClientSize = New Size(mobjControl.ClientSize.Width, intClientHeight)
        End Sub

        Private Sub mtmrClientHeight_Tick(sender As Object, e As EventArgs) Handles mtmrClientHeight.Tick
            Dim intNewHeight As Integer = mobjControl.ClientSize.Height
            If (intNewHeight < mintFinalClientHeight) Then
                If ((intNewHeight + mintStep) >= mintFinalClientHeight) Then
                    intNewHeight = mintFinalClientHeight
                    mtmrClientHeight.Stop()
                Else
                    intNewHeight = intNewHeight + mintStep
                End If
            Else
                ' Equal current and target heights fall into this branch and snap to the target on
                ' the first tick, stopping the timer.
                If ((intNewHeight - mintStep) <= mintFinalClientHeight) Then
                    intNewHeight = mintFinalClientHeight
                    mtmrClientHeight.Stop()
                Else
                    intNewHeight = intNewHeight - mintStep
                End If
            End If
            mobjControl.ClientSize = New Size(mobjControl.ClientSize.Width, intNewHeight)
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            ' Setting the field to Nothing makes a second Dispose call do nothing.
            If Not IsNothing(mtmrClientHeight) Then
                mtmrClientHeight.Dispose()
                mtmrClientHeight = Nothing
            End If
        End Sub

    End Class
End Namespace
