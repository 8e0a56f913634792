Partial Public Class frmNavigatorTools
	Inherits TELLERA.Common.BaseObjects.GenericForm

End Class
