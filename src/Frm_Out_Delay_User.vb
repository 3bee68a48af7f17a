''' <summary>
''' The user's output delay form. changeLanguage keeps its language in step with the main window
''' (its title comes from Frm_Out_Delay_User.resx); nothing else of it is used yet.
''' </summary>
Public Class Frm_Out_Delay_User
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Dim resources As New System.ComponentModel.ComponentResourceManager(GetType(Frm_Out_Delay_User))
        resources.ApplyResources(Me, "$this")
    End Sub
End Class
