' Stand-in for the DevExpress.XtraEditors buttons, labels and containers (DevExpress WinForms): SimpleButton,
' LabelControl, PanelControl, GroupControl, SplitContainerControl. Built on System.Windows.Forms.
Imports System.ComponentModel
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors

    ' A Button, so DialogResult, AcceptButton/CancelButton (IButtonControl) and PerformClick work as in WinForms.
    Public Class SimpleButton
        Inherits Button
        Private mLoc As ImageLocation = ImageLocation.Default
        Private mTip As DevExpress.Utils.SuperToolTip
        Private mToolTip As ToolTip
        Private mImageIndex As Integer = -1
        Public Property StyleController As Object

        ' Keeps the index even without an ImageList (Mono's Button then answers -1).
        Public Shadows Property ImageIndex As Integer
            Get
                Return mImageIndex
            End Get
            Set(value As Integer)
                mImageIndex = value
                MyBase.ImageIndex = value
            End Set
        End Property

        ' Clicks the button (Click, then the owner form's DialogResult) also when its form is not shown.
        Public Shadows Sub PerformClick()
            If Enabled Then OnClick(System.EventArgs.Empty)
        End Sub

        Public Property ImageLocation As ImageLocation
            Get
                Return mLoc
            End Get
            Set(value As ImageLocation)
                mLoc = value
                Select Case value
                    Case ImageLocation.TopCenter, ImageLocation.TopLeft, ImageLocation.TopRight
                        ImageAlign = ContentAlignment.TopCenter : TextAlign = ContentAlignment.BottomCenter : TextImageRelation = TextImageRelation.ImageAboveText
                    Case ImageLocation.MiddleCenter
                        ImageAlign = ContentAlignment.MiddleCenter
                    Case ImageLocation.MiddleRight, ImageLocation.BottomRight
                        TextImageRelation = TextImageRelation.TextBeforeImage
                    Case Else
                        TextImageRelation = TextImageRelation.ImageBeforeText
                End Select
            End Set
        End Property

        Public Property SuperTip As DevExpress.Utils.SuperToolTip
            Get
                Return mTip
            End Get
            Set(value As DevExpress.Utils.SuperToolTip)
                mTip = value
                If mToolTip Is Nothing Then mToolTip = New ToolTip
                mToolTip.SetToolTip(Me, If(value Is Nothing, "", value.ToString))
            End Set
        End Property
    End Class

    Public Class LabelControl
        Inherits Label
    End Class

    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize
        Private mBorder As BorderStyles = BorderStyles.Default

        Public Shadows Property BorderStyle As BorderStyles
            Get
                Return mBorder
            End Get
            Set(value As BorderStyles)
                mBorder = value
                MyBase.BorderStyle = If(value = BorderStyles.NoBorder, System.Windows.Forms.BorderStyle.None, System.Windows.Forms.BorderStyle.FixedSingle)
            End Set
        End Property

        Public Sub New()
            MyBase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ' A panel with its Text as a caption bar at the top.
    Public Class GroupControl
        Inherits PanelControl
        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw, True)
        End Sub
        <Browsable(True)>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = value : Invalidate()
            End Set
        End Property
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim r As New Rectangle(0, 0, ClientSize.Width, Font.Height + 6)
            Using b As New SolidBrush(SystemColors.ControlLight)
                e.Graphics.FillRectangle(b, r)
            End Using
            Using f As New Font(Font, FontStyle.Bold)
                TextRenderer.DrawText(e.Graphics, Text, f, New Rectangle(4, 0, r.Width - 4, r.Height), ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left)
            End Using
        End Sub
    End Class

    Public Class SplitGroupPanel
        Inherits Panel
        <Browsable(True)>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = value
            End Set
        End Property
    End Class

    ' Two panels side by side (Horizontal) or one above the other, split at SplitterPosition; the splitter can be dragged.
    Public Class SplitContainerControl
        Inherits Control
        Implements ISupportInitialize
        Private mHorizontal As Boolean = True
        Private mPos As Integer = 100
        Private mDrag As Boolean
        Private Const Bar As Integer = 5
        Public ReadOnly Property Panel1 As New SplitGroupPanel
        Public ReadOnly Property Panel2 As New SplitGroupPanel

        Public Sub New()
            Controls.Add(Panel1)
            Controls.Add(Panel2)
        End Sub

        Public Property Horizontal As Boolean
            Get
                Return mHorizontal
            End Get
            Set(value As Boolean)
                mHorizontal = value : PerformLayout()
                Cursor = If(value, Cursors.VSplit, Cursors.HSplit)
            End Set
        End Property

        Public Property SplitterPosition As Integer
            Get
                Return mPos
            End Get
            Set(value As Integer)
                mPos = Math.Max(0, value) : PerformLayout()
            End Set
        End Property

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            Dim w As Integer = ClientSize.Width, h As Integer = ClientSize.Height
            If mHorizontal Then
                Dim p As Integer = Math.Min(mPos, Math.Max(0, w - Bar))
                Panel1.SetBounds(0, 0, p, h)
                Panel2.SetBounds(p + Bar, 0, Math.Max(0, w - p - Bar), h)
            Else
                Dim p As Integer = Math.Min(mPos, Math.Max(0, h - Bar))
                Panel1.SetBounds(0, 0, w, p)
                Panel2.SetBounds(0, p + Bar, w, Math.Max(0, h - p - Bar))
            End If
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e) : mDrag = (e.Button = MouseButtons.Left)
        End Sub
        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            If mDrag Then SplitterPosition = If(mHorizontal, e.X, e.Y)
        End Sub
        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            MyBase.OnMouseUp(e) : mDrag = False
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            PerformLayout()
        End Sub
    End Class

End Namespace
