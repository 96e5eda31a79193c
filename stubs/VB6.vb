' Stand-in for the VB6 compatibility library (Microsoft.VisualBasic.Compatibility), which is not to be
' had here: only the members that the program calls, the control array LabelArray and the twip
' conversions (1440 twips an inch, at the screen's resolution).
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace Microsoft.VisualBasic.Compatibility.VB6

    ' A designer component that numbers labels and raises their MouseDown with the pressed label as sender.
    Public Class LabelArray
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly labels As New Dictionary(Of Short, Label)

        Public Event MouseDown As MouseEventHandler

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Sub SetIndex(ByVal item As Label, ByVal index As Short)
            labels(index) = item
            AddHandler item.MouseDown, AddressOf LabelMouseDown
        End Sub

        Public Function GetIndex(ByVal item As Label) As Short
            For Each pair As KeyValuePair(Of Short, Label) In labels
                If pair.Value Is item Then Return pair.Key
            Next
            Return -1
        End Function

        Default Public ReadOnly Property Item(ByVal index As Short) As Label
            Get
                Return labels(index)
            End Get
        End Property

        Private Sub LabelMouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
            RaiseEvent MouseDown(sender, e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Module TwipConversion
        Private Const TwipsPerInch As Double = 1440

        Private Function Dpi(ByVal horizontal As Boolean) As Double
            Using screen As System.Drawing.Graphics = System.Drawing.Graphics.FromHwnd(System.IntPtr.Zero)
                Return If(horizontal, screen.DpiX, screen.DpiY)
            End Using
        End Function

        Public Function TwipsToPixelsX(ByVal twips As Double) As Double
            Return twips * Dpi(True) / TwipsPerInch
        End Function

        Public Function TwipsToPixelsY(ByVal twips As Double) As Double
            Return twips * Dpi(False) / TwipsPerInch
        End Function

        Public Function PixelsToTwipsX(ByVal pixels As Double) As Double
            Return pixels * TwipsPerInch / Dpi(True)
        End Function

        Public Function PixelsToTwipsY(ByVal pixels As Double) As Double
            Return pixels * TwipsPerInch / Dpi(False)
        End Function
    End Module
End Namespace
