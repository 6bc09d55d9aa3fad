Imports System
Imports System.Math
Imports System.IO.Ports


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The port closes first, so it is released even if saving the layout throws.
        Me.SDev.Close()

        ' Read the geometry before MyBase.Dispose destroys the window. SaveSetting stores each
        ' value as a string under LanteLin\Layout for the next launch.
        SaveSetting("LanteLin", "Layout", "Top", Me.Top)
        SaveSetting("LanteLin", "Layout", "Left", Me.Left)
        SaveSetting("LanteLin", "Layout", "Height", Me.Height)
        SaveSetting("LanteLin", "Layout", "Width", Me.Width)


        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If

        MyBase.Dispose(disposing)

    End Sub

End Class
