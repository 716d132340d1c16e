' Stand-in for Microsoft.VisualBasic.Compatibility.VB6 (the VB6 compatibility library), which is not
' used here. It holds only what the forms use: the control arrays that the designers fill with
' SetIndex, and the twips/pixels conversion of frmRussianGrammarProQue.

Namespace Global.Microsoft.VisualBasic.Compatibility.VB6

    ''' <summary>Base of the control arrays: remembers each control under its index.</summary>
    Public MustInherit Class ControlArrayBase(Of T As Control)
        Inherits System.ComponentModel.Component
        Implements System.ComponentModel.ISupportInitialize

        Private ReadOnly m_Items As New Dictionary(Of Short, T)

        Protected Sub New(ByVal Container As System.ComponentModel.IContainer)
            If Container IsNot Nothing Then Container.Add(Me)
        End Sub

        Public Sub SetIndex(ByVal o As T, ByVal Index As Short)
            m_Items(Index) = o
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class TextBoxArray
        Inherits ControlArrayBase(Of TextBox)

        Public Sub New(ByVal Container As System.ComponentModel.IContainer)
            MyBase.New(Container)
        End Sub
    End Class

    Public Class LabelArray
        Inherits ControlArrayBase(Of Label)

        Public Sub New(ByVal Container As System.ComponentModel.IContainer)
            MyBase.New(Container)
        End Sub
    End Class

    ''' <summary>Twips/pixels conversion at 15 twips per pixel (96 dpi).</summary>
    Public Module Twips
        Private Const TwipsPerPixel As Double = 15

        Public Function TwipsToPixelsX(ByVal X As Double) As Double
            Return X / TwipsPerPixel
        End Function

        Public Function TwipsToPixelsY(ByVal Y As Double) As Double
            Return Y / TwipsPerPixel
        End Function

        Public Function PixelsToTwipsX(ByVal X As Double) As Double
            Return X * TwipsPerPixel
        End Function

        Public Function PixelsToTwipsY(ByVal Y As Double) As Double
            Return Y * TwipsPerPixel
        End Function
    End Module

End Namespace
