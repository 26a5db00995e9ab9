Imports System.IO.Path
Imports System.Xml.XPath
Imports System.Management
Imports System.Windows
Imports Microsoft.Win32
Imports Microsoft.VisualBasic.FileIO
Imports ryoSoft_Components

Partial Public Class mForm
    Inherits System.Windows.Forms.Form

#Disable Warning

#Region "Declarations"
#End Region

End Class
