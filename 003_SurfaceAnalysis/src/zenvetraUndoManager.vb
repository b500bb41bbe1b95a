' Keeps undo and redo histories of zenvetra_phase states as two stacks, each entry tagged with a
' description. AddUndo records a state and empties the redo history, while Undo and Redo move the
' top entry from one stack to the other and return it. Undos and Redos list the descriptions, and
' Clone builds a manager with new entry objects in the same order.
Option Strict On
Option Explicit On
''' <summary>
''' Handles Undo and Redo operations
''' </summary>
Public Class zenvetraUndoManager

    Private mUndo As New Generic.Stack(Of zenvetraUndoRedo)
    Private mRedo As New Generic.Stack(Of zenvetraUndoRedo)

    ''' <summary>
    ''' A newly recorded action makes the redo history meaningless, so the redo stack is cleared
    ''' after the push.
    ''' </summary>
    Public Sub AddUndo(ByVal ZenvetraPhase As VelmeRel.Algorithms.zenvetra_phase, ByVal Description As String)
        mUndo.Push(New zenvetraUndoRedo(ZenvetraPhase, Description))
        mRedo.Clear()
    End Sub

    ''' <summary>
    ''' Pop throws InvalidOperationException when the undo stack is empty; the returned entry is the
    ''' same object now on the redo stack.
    ''' </summary>
    Public Function Undo() As VelmeRel.Algorithms.zenvetra_phase
        Dim a As zenvetraUndoRedo = mUndo.Pop
        mRedo.Push(a)
        Return a
    End Function

    Public Function Redo() As VelmeRel.Algorithms.zenvetra_phase
        Dim a As zenvetraUndoRedo = mRedo.Pop
        mUndo.Push(a)
        Return a
    End Function

    ''' <summary>
    ''' Stack enumeration runs from top to bottom, so the most recent description comes first.
    ''' </summary>
    Public Function Undos() As Generic.List(Of String)
        Dim lstReturn As New Generic.List(Of String)
        Dim x As zenvetraUndoRedo
        For Each x In mUndo
            lstReturn.Add(x.Description)
        Next
        Return lstReturn
    End Function

    Public Function Redos() As Generic.List(Of String)
        Dim lstReturn As New Generic.List(Of String)
        Dim x As zenvetraUndoRedo
        For Each x In mRedo
            lstReturn.Add(x.Description)
        Next
        Return lstReturn
    End Function

    Public Function Clone() As zenvetraUndoManager
        Dim Cloned As New zenvetraUndoManager
        Dim holder(mUndo.Count - 1) As zenvetraUndoRedo
        Dim x As Integer

        ' CopyTo writes the top entry first, so pushing from the array's end restores the order:
        ' top C, B, A gives holder [C, B, A], then pushes A, B, C, leaving C on top.
        mUndo.CopyTo(holder, 0)
        For x = 0 To mUndo.Count - 1
            Cloned.mUndo.Push(holder(mUndo.Count - 1 - x).Clone)
        Next x

        ReDim holder(mRedo.Count - 1)
        mRedo.CopyTo(holder, 0)
        For x = 0 To mRedo.Count - 1
            Cloned.mRedo.Push(holder(mRedo.Count - 1 - x).Clone)
        Next x

        Return Cloned
    End Function

    Private Class zenvetraUndoRedo
        Inherits VelmeRel.Algorithms.zenvetra_phase

        Private mDescription As String

        Public Sub New(ByVal rhs As VelmeRel.Algorithms.zenvetra_phase, ByVal Description As String)
            MyBase.New(rhs)
            mDescription = Description
        End Sub

        Public ReadOnly Property Description() As String
            Get
                Return mDescription
            End Get
        End Property

        Public Function Clone() As zenvetraUndoRedo
            Return New zenvetraUndoRedo(Me, mDescription)
        End Function

    End Class

End Class
