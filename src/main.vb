' Shows the splash form modally, then runs the main form's message loop until it closes.
Option Explicit On 

Imports Microsoft.VisualBasic
Imports System.Windows.Forms.Application

Module main

    Public fMain As New Mainform()
    Public fSplash As New Splash()

    Public Sub Main()
        fSplash.ShowDialog()
        Run(fMain)
    End Sub
End Module
