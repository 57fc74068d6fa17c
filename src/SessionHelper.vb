Namespace Pelravia.Bank
    ' The help desk's values that stay with the user's session.
    Public Class SessionHelper
        Public Shared Property SelectedAccountOrgElementId As Integer
            Get
                Return CType(HttpContext.Current.Session("SelectedAccountOrgElementId"), Integer)
            End Get
            Set(ByVal value As Integer)
                HttpContext.Current.Session("SelectedAccountOrgElementId") = value
            End Set
        End Property
    End Class
End Namespace
