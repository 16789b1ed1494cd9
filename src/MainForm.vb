' Lets the user pick a file through a dialog and shows its full path in a text box, while a second
' button runs the program's own math routine.
Imports System.IO
Imports Microsoft.Win32
Imports System.Math

Public Partial Class MainForm
	Public Sub New()
		InitializeComponent()
	End Sub
	
	Sub Label5Click(sender As Object, e As EventArgs)
		
	End Sub
	
	Sub MainFormLoad(sender As Object, e As EventArgs)
		
	End Sub
	
	Private Sub Button1Click(sender As Object, e As EventArgs)
		
		openFileDialog1.Title = "Please Select a File"
		' Only a confirmed choice (OK) replaces the text box contents; cancelling leaves any
		' earlier path in place.
		If openFileDialog1.ShowDialog() = DialogResult.OK Then
			textBox1.Text = openFileDialog1.FileName
		End If
	End Sub
	Private Sub OpenFileDialog1_FileOk(sender As Object, e As System.ComponentModel.CancelEventArgs)
		Dim s As Stream = openFileDialog1.OpenFile
		textBox1.Text = openFileDialog1.FileName
	End Sub
	
	Sub Button2Click(sender As Object, e As EventArgs)
		' Math is this program's own module: names in its namespace come before imported ones.
		Math.mathcalc()
	End Sub
		
End Class
