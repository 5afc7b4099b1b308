' Stand-in for the LogicNP ShellObjects Resizer, written from how ObbeLia uses it: while Enabled, it scales
' the host control's child controls (and theirs) with the host's client size. The baseline is each
' control's bounds when first seen against HostControlStartSize; turning Enabled on again takes the
' controls' bounds and the host's size at that moment as the new baseline, so a layout set by hand stays.
Imports System.ComponentModel

Namespace LogicNP.ShellObjects
    Public Class Resizer
        Inherits Component

        Private host As Control
        Private isEnabled As Boolean = True
        Private startSize As Size
        Private ReadOnly startBounds As New Dictionary(Of Control, Rectangle)

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property DesignTimeResolution As Size

        Public Property HostControlStartSize As Size

        Public Property HostControl As Control
            Get
                Return host
            End Get
            Set(value As Control)
                If host IsNot Nothing Then RemoveHandler host.Resize, AddressOf HostResize
                host = value
                If host IsNot Nothing Then AddHandler host.Resize, AddressOf HostResize
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return isEnabled
            End Get
            Set(value As Boolean)
                If value AndAlso Not isEnabled AndAlso host IsNot Nothing Then
                    startBounds.Clear()
                    startSize = host.ClientSize
                    Scale(host, 1, 1)
                End If
                isEnabled = value
            End Set
        End Property

        Private Sub HostResize(sender As Object, e As EventArgs)
            Dim start = If(startSize.IsEmpty, HostControlStartSize, startSize)
            If Not isEnabled OrElse start.Width = 0 OrElse start.Height = 0 Then Return
            Scale(host, host.ClientSize.Width / start.Width, host.ClientSize.Height / start.Height)
        End Sub

        ' Sets every control under parent to its baseline bounds times the factors, recording the
        ' baseline of a control not seen before.
        Private Sub Scale(parent As Control, widthFactor As Double, heightFactor As Double)
            For Each child As Control In parent.Controls
                If Not startBounds.ContainsKey(child) Then startBounds(child) = child.Bounds
                Dim bounds = startBounds(child)
                child.SetBounds(CInt(bounds.X * widthFactor), CInt(bounds.Y * heightFactor), CInt(bounds.Width * widthFactor), CInt(bounds.Height * heightFactor))
                Scale(child, widthFactor, heightFactor)
            Next
        End Sub
    End Class
End Namespace
