' Converts images between .NET Image objects and COM IPictureDisp pictures, inheriting AxHost only
' to reach its protected shared conversion helpers.
Imports EXCEL必备工具箱
Namespace Global.PictureConversion
Friend Class PictureConverter
Inherits System.Windows.Forms.AxHost
	
	''' <summary>
	''' Private, so the class is never instantiated, only used through its shared functions.
	''' </summary>
	Private Sub New()
		MyBase.New("")
		
	End Sub
	
	Public Shared Function ImageToPictureDisp(ByVal image As System.Drawing.Image) As stdole.IPictureDisp
		
		Return CType(System.Windows.Forms.AxHost.GetIPictureDispFromPicture(image), stdole.IPictureDisp)
	End Function
	
	Public Shared Function PictureDispToImage(ByVal picture As stdole.IPictureDisp) As System.Drawing.Image
		Return System.Windows.Forms.AxHost.GetPictureFromIPicture(picture)
	End Function
End Class
End Namespace
