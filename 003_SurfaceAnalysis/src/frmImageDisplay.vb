Imports VB = Microsoft.VisualBasic
Imports System.Math
''' <summary>
''' Interface for image display. Image to be displayed and title is set.
''' If sent the next or previous image events the image is changed.
''' ESC, Page Up and Page Down are handled here.
''' </summary>
''' <remarks></remarks>
Public Class frmImageDisplay
    Inherits System.Windows.Forms.Form
    Implements IImageDisplay

#Region "Properties"

    ''' <summary>
    ''' Set the title of the form.
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public Property Title() As String Implements IImageDisplay.Title
        Get
            Return MyBase.Text
        End Get
        Set(ByVal value As String)
            MyBase.Text = value
        End Set
    End Property

    Private mImage As Image
    ''' <summary>
    ''' Set the image to be displayed.
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public Property Image() As System.Drawing.Image Implements IImageDisplay.Image
        Get
            Return mImage
        End Get
        Set(ByVal value As Image)
            mImage = value
            PictureBox1.Image = mImage
            ' A value of Nothing is not accepted, because reading its Size throws.
            PictureBox1.Size = mImage.Size
            ' Centres the button strip under the picture and inside the bottom panel. For a
            ' 400-pixel-wide image, x = 200 - 52 = 148; y = 24 - 20 = 4.
            Panel2.Location = New System.Drawing.Point(CInt((mImage.Width / 2) - (Panel2.Width / 2)), CInt((Panel1.Height / 2) - (Panel2.Height / 2)))
            ' If either side is under 200, that side of the picture area becomes 200.
            If mImage.Width < 200 Or mImage.Height < 200 Then
                Me.ClientSize = New System.Drawing.Size(Max(200, mImage.Width), Max(200, mImage.Height) + Panel1.Height)
            Else
                ' The bottom panel's height is added so the button strip does not cover the
                ' picture. For a 640x480 image, the client area is 640x528.
                Me.ClientSize = New System.Drawing.Size(mImage.Width, mImage.Height + Panel1.Height)
            End If
        End Set
    End Property

#End Region

#Region "Methods"

    ''' <summary>
    ''' My version of ShowDialog in case we change out the form. Via interface.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shadows Function ShowDialog() As System.Windows.Forms.DialogResult Implements IImageDisplay.ShowDialog
        Return MyBase.ShowDialog()
    End Function

#End Region

#Region "Event Handlers"

    ''' <summary>
    ''' The user wants us to show the next image in the collection.
    ''' </summary>
    ''' <remarks></remarks>
    Public Event NextImage As IImageDisplay.NextImageEventHandler Implements IImageDisplay.NextImage

    ''' <summary>
    ''' The user wants us to show the previous image in the collection.
    ''' </summary>
    ''' <remarks></remarks>
    Public Event PreviousImage As IImageDisplay.PreviousImageEventHandler Implements IImageDisplay.PreviousImage

    ''' <summary>
    ''' Page Down and Page Up cause next and previous images.
    ''' Escape returns.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmImageDisplay_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' KeyPreview is set in the designer, so these keys arrive here even when a button has
        ' focus.
        Select Case e.KeyCode
            Case Keys.PageDown
                ' The form does not change the picture itself. A handler is expected to set Image.
                RaiseEvent NextImage()
            Case Keys.PageUp
                RaiseEvent PreviousImage()
            Case Keys.Escape
                ' Setting DialogResult closes the modal form, and ShowDialog returns OK.
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
        End Select
    End Sub

    ''' <summary>
    ''' Next image button.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnNextImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextImage.Click
        RaiseEvent NextImage()
    End Sub

    ''' <summary>
    ''' Previous image button.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnPreviousImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreviousImage.Click
        RaiseEvent PreviousImage()
    End Sub

#End Region

End Class
