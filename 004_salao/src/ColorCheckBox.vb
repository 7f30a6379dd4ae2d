''' <summary>
''' A CHECKBOX THAT FILLS A FIXED SQUARE RED WHENEVER IT IS CHECKED.
''' </summary>
Public Class ColorCheckBox
    Inherits CheckBox

    ' THIS IS THE COLOR WHICH THE REGION WILL BE PAINTED.
    Private CheckRegionColor As Color

    Public Sub New()
        MyBase.New()
        Me.CheckRegionColor = Color.Red
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)

        ' WE ONLY DEFINE THE REGION FOR THE CHECK BOX GLYPHS.


        Dim CheckRegion As Rectangle = New Rectangle(2, 3, 9, 9)
        ' THE BASE CONTROL PAINTS FIRST, SO THE FILL LANDS ON TOP OF THE GLYPH.
        MyBase.OnPaint(e)

        ' FOR THE CHECK AND MIXED CHECK, WE DRAW THE DEFINED REGION USING 
        '  A BRUSH THAT IS DEFINED BY A SOLID COLOR.
        If Me.Checked = True Then
            ' CHECKED IS ALSO TRUE WHEN THE BOX IS INDETERMINATE.
            Using RegionBrush As New SolidBrush(Me.CheckRegionColor)
                e.Graphics.FillRectangle(RegionBrush, CheckRegion)
            End Using
        End If
    End Sub
End Class
