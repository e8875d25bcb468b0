Option Strict Off
Option Explicit On

Partial Class Form1
	Inherits System.Windows.Forms.Form
	Public WithEvents Command_PORT21 As Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray
	Public WithEvents Command_PORT22 As Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray
	Public WithEvents Command_PORT23 As Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray
	Public WithEvents Frame5 As Microsoft.VisualBasic.Compatibility.VB6.GroupBoxArray
	Public WithEvents LED_OFF_PORT_00 As Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray
	Public WithEvents LED_OFF_PORT_01 As Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray
	Public WithEvents LED_OFF_PORT_21 As Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray
	Public WithEvents LED_OFF_PORT_22 As Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray
	Public WithEvents LED_OFF_PORT_23 As Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray
	Public WithEvents LED_ON_PORT_00 As Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray
	Public WithEvents LED_ON_PORT_01 As Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray
	Public WithEvents LED_ON_PORT_21 As Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray
	Public WithEvents LED_ON_PORT_22 As Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray
	Public WithEvents LED_ON_PORT_23 As Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray
	Public WithEvents PORT_00 As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
	Public WithEvents PORT_01 As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
	Public WithEvents PORT_21 As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
	Public WithEvents PORT_22 As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
	Public WithEvents PORT_23 As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
End Class
