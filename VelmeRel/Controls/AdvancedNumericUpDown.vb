Namespace VelmeRel.Controls

    ''' <summary>A NumericUpDown that also tells what the user typed, before the control parses and clamps it.</summary>
    Public Class AdvancedNumericUpDown
        Inherits NumericUpDown

        Private mEnteredText As String
        Private mInValidation As Boolean

        ''' <summary>The text as the user typed it; the shown value's text if the user typed nothing since it was set.</summary>
        Public ReadOnly Property EnteredText() As String
            Get
                If UserEdit OrElse mEnteredText Is Nothing Then Return Me.Text
                Return mEnteredText
            End Get
        End Property

        Protected Overrides Sub ValidateEditText()
            If UserEdit Then mEnteredText = Me.Text
            mInValidation = True
            Try
                MyBase.ValidateEditText()
            Finally
                mInValidation = False
            End Try
        End Sub

        Protected Overrides Sub OnValueChanged(ByVal e As EventArgs)
            If Not mInValidation Then mEnteredText = Nothing
            MyBase.OnValueChanged(e)
        End Sub
    End Class

End Namespace
