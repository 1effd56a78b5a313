Option Strict Off
Option Explicit On

Partial Public Class F_結果入力
	Inherits System.Windows.Forms.Form
End Class
