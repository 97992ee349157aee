' Stand-in for the UserControl library's EditConfig_ control: one setting as name, number, unit
' and range. CValue is the stored integer, shown as CValue / CNTScale with CNumPoint decimals.
Imports System.Windows.Forms

Namespace Global.UserControl
    Public Class EditConfig_
        Inherits System.Windows.Forms.UserControl

        Public Enum CVType
            Value1
            IntType
            CView
        End Enum

        Private ReadOnly LblName As New Label With {.Location = New Drawing.Point(0, 5), .Size = New Drawing.Size(230, 18)}
        Private WithEvents Num As New NumericUpDown With {.Location = New Drawing.Point(235, 2), .Size = New Drawing.Size(110, 21)}
        Private ReadOnly LblUnit As New Label With {.Location = New Drawing.Point(350, 5), .Size = New Drawing.Size(70, 18)}
        Private ReadOnly LblRange As New Label With {.Location = New Drawing.Point(425, 5), .Size = New Drawing.Size(280, 18)}
        Private mValue As Long
        Private mScale As Long = 1
        Private Showing As Boolean

        ' Kept for the designers: layout and look of the control this stands in for.
        Public Property CNumRightMove As Long
        Public Property CRangeRightMove As Long
        Public Property CTrackMax As Double
        Public Property CTrackMin As Double
        Public Property CView As String
        Public Property CViewStyle As CVType

        Public Sub New()
            Controls.AddRange(New Control() {LblName, Num, LblUnit, LblRange})
        End Sub

        Public Property CName As String
            Get
                Return LblName.Text
            End Get
            Set(ByVal value As String)
                LblName.Text = value
            End Set
        End Property

        Public Property CUnit As String
            Get
                Return LblUnit.Text
            End Get
            Set(ByVal value As String)
                LblUnit.Text = value
            End Set
        End Property

        Public Property CRange As String
            Get
                Return LblRange.Text
            End Get
            Set(ByVal value As String)
                LblRange.Text = value
            End Set
        End Property

        Public Property CNumPoint As Integer
            Get
                Return Num.DecimalPlaces
            End Get
            Set(ByVal value As Integer)
                Num.DecimalPlaces = value
            End Set
        End Property

        Public Property CNumIncrement As Double
            Get
                Return Num.Increment
            End Get
            Set(ByVal value As Double)
                Num.Increment = CDec(value)
            End Set
        End Property

        Public Property CNumMax As Double
            Get
                Return Num.Maximum
            End Get
            Set(ByVal value As Double)
                Num.Maximum = CDec(value)
                ShowValue()
            End Set
        End Property

        Public Property CNumMin As Double
            Get
                Return Num.Minimum
            End Get
            Set(ByVal value As Double)
                Num.Minimum = CDec(value)
                ShowValue()
            End Set
        End Property

        Public Property CNTScale As Long
            Get
                Return mScale
            End Get
            Set(ByVal value As Long)
                mScale = value
                ShowValue()
            End Set
        End Property

        ''' <summary>The stored integer; an edit in the box sets it to the shown number times CNTScale.</summary>
        Public Property CValue As Long
            Get
                Return mValue
            End Get
            Set(ByVal value As Long)
                mValue = value
                ShowValue()
            End Set
        End Property

        Private Sub ShowValue()
            Showing = True
            Num.Value = Math.Max(Num.Minimum, Math.Min(Num.Maximum, CDec(mValue) / mScale))
            Showing = False
        End Sub

        Private Sub Num_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Num.ValueChanged
            If Not Showing Then mValue = CLng(Num.Value * mScale)
        End Sub
    End Class
End Namespace
