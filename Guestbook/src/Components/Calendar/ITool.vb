Imports System.Windows
Imports System.Windows.Forms
Namespace Components.Calendar

	''' <summary>
	''' This interface represents an action or tool for the DayView
	''' control. 
	''' </summary>
	Public Interface ITool
		''' <summary>
		''' Reference to the DayView control this ITool specifies 
		''' the action for.
		''' </summary>
		Property DayView() As DayView

		''' <summary>
		''' Resets this ITool instance or object. 
		''' </summary>
		Sub Reset()

		''' <summary>
		''' Calls this when a MouseMove event is triggered on a
		''' DayView with this interface assigned as the SelectionTool. 
		''' </summary>
		''' <param name="e">System.Windows.Forms.MouseEventArgs from
		''' DayView's MouseMove event.</param>
		Sub MouseMove(ByVal e As MouseEventArgs)

		''' <summary>
		''' Calls this when a MouseUp event is triggered on a
		''' DayView with this interface assigned as the SelectionTool. 
		''' </summary>
		''' <param name="e">System.Windows.Forms.MouseEventArgs from
		''' DayView's MouseUp event.</param>
		Sub MouseUp(ByVal e As MouseEventArgs)

		''' <summary>
		''' Calls this when a MouseDown event is triggered on a
		''' DayView with this interface assigned as the SelectionTool. 
		''' </summary>
		''' <param name="e">System.Windows.Forms.MouseEventArgs from
		''' DayView's MouseDown event.</param>
		Sub MouseDown(ByVal e As MouseEventArgs)

	End Interface

End Namespace
