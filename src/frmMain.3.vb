Option Strict Off
Option Explicit On

Imports RT2_Editor.RT2_File

Partial Friend Class frmMain
	Inherits System.Windows.Forms.Form
End Class
