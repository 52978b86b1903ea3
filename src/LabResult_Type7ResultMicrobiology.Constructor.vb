' Gives the web page class an empty parameterless constructor and a GenFunction field set up for
' each page instance.
Imports Sysatro.Web.Session
Imports CylazaFx40.Sysatro.CAS.Domain.Laboratory
Imports System.Web
Imports CylazaFx40.Sysatro.CAS.Domain
Imports System.Drawing.Imaging
Imports System.Configuration.ConfigurationManager
Imports CylazaFx40.Sysatro.CAS.Domain.Common.PMIS
Imports Sysatro.Web.Password
Imports CylazaFx40.Sysatro.CAS.Domain.Common

Partial Public Class LabResult_Type7ResultMicrobiology
    Inherits System.Web.UI.Page

    ''' <summary>
    ''' Field initializers run when each page object is constructed, so every request's page gets
    ''' its own instance.
    ''' </summary>
    Dim objGenFun As New GenFunction

    Public Sub New()
    End Sub

End Class
