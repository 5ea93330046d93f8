' Fills the about box when the form loads. It reads the running assembly's company attribute, name
' and version through reflection, shows them with the license text from the resources, and then
' picks the logo images by the value of DPI.
Imports System.Reflection
Imports System.Drawing

Public Class frmAbout

    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim appAsm As Assembly
        Dim appAsmAttr() As Attribute
        Dim appCopyright As String
        ' This fixed text remains only when the assembly carries no AssemblyCompanyAttribute;
        ' otherwise the loop overwrites it, and if several were present the last one would win.
        Dim appCompany As String = "Example Studio"
        Dim appCompanyAttr As AssemblyCompanyAttribute
        Dim appName As String
        Dim appFileVers As String

        ' Get all attributes from the assembly.
        appAsm = System.Reflection.Assembly.GetExecutingAssembly()
        appAsmAttr = Attribute.GetCustomAttributes(appAsm)

        ' Fetch assembly information
        Dim a As Attribute
        For Each a In appAsmAttr
            If TypeOf (a) Is AssemblyCompanyAttribute Then
                appCompanyAttr = CType(a, AssemblyCompanyAttribute)
                appCompany = appCompanyAttr.Company
            End If
        Next

        appName = appAsm.GetName().Name
        ' The version prints as four dot-separated parts, for example 1.2.0.0.
        appFileVers = appAsm.GetName().Version.ToString

        appCopyright = My.Resources.CreativeCommonsLicense

        ' Display information in form
        lblAppName.Text = appName
        lblVersion.Text = "Версия: " & appFileVers
        lblCompany.Text = appCompany
        txtAppInfo.Text = appCopyright

        ' Change images
        Select Case DPI
            ' Only 96 and 192 assign images; 128 and any other value leave both picture boxes as
            ' they were.
            Case 96
                imgLogo.Image = My.Resources.belive_dpi_96
                imgAppLogo.Image = My.Resources.dice_dpi_96
            Case 128

            Case 192
                imgLogo.Image = My.Resources.belive_dpi_192
                imgAppLogo.Image = My.Resources.dice_dpi_192
        End Select

    End Sub

End Class
