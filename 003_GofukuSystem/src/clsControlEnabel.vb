' Temporarily disables a form's enabled buttons and tool strips, including those inside group
' boxes, and later re-enables exactly the ones it disabled.
Option Strict Off
Option Explicit On

Public Class clsControlEnabel
	
	''' <summary>
	''' Controls turned off by disable passes, in the order found; Nothing when none are waiting to
	''' be restored.
	''' </summary>
	Private ctl() As Windows.Forms.Control
	
	Public Sub basControlEnabel(ByRef objForm As Object, ByVal blnEnabled As Boolean)
		Dim i As Short
		Dim objControl As Object
		Dim objCount As Short
		
		If blnEnabled = True Then
			
            If ctl IsNot Nothing Then
                For i = 0 To ctl.Length - 1
                    ctl(i).Enabled = True
                Next
                ' Clearing the list makes a second enable call do nothing.
                ctl = Nothing
            End If
			
		Else
			
			For Each objControl In objForm.Controls
				
				If TypeOf objControl Is System.Windows.Forms.GroupBox Then
					
					' The recursive call shares the same list, so group box children are restored
					' together with the form's own controls.
					Call basControlEnabel(objControl, blnEnabled)
					
                ElseIf (TypeOf objControl Is System.Windows.Forms.Button OrElse _
                        TypeOf objControl Is System.Windows.Forms.ToolStrip) AndAlso objControl.Enabled Then
                    objCount = 0
                    If ctl IsNot Nothing Then
                        objCount = ctl.Length
                    End If

                    ' Grows the array by one per control, so three disabled buttons end up at
                    ' indexes 0 to 2.
                    ReDim Preserve ctl(objCount)
                    ctl(ctl.Length - 1) = objControl
                    objControl.Enabled = False
				End If
				
			Next
			
		End If
		
	End Sub
	
End Class
