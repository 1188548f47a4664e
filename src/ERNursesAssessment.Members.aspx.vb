' Declares the page's members: GenFunction, CareDeskBLL and CareDeskdto objects created with each
' page instance, two strings that start empty, and hidden fields, a script manager and an update
' panel bound to page controls.
#Region "Imports"
Imports System.Web.UI
Imports System.Web
Imports System.Web.UI.Page
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls
Imports Cylaza.Sysatro.CAS.Domain
Imports Cylaza.Sysatro.CAS.Core
#End Region
Partial Class CareDesk_ERNursesAssessment
    Inherits System.Web.UI.Page
    ''' <summary>
    ''' ASP.NET builds a new page object per request, so these objects don't carry over between
    ''' requests.
    ''' </summary>
    Dim _genFun As New GenFunction
    Dim _objCaredeskBLL As New CareDeskBLL
    Dim _objCareDeskdto As New CareDeskdto

    ''' <summary>
    ''' Starting at "" rather than Nothing lets string operations on these run without a Nothing
    ''' check.
    ''' </summary>
    Dim Resultset As String = ""
    Dim PrevData As String = ""
    ''' <summary>
    ''' WithEvents lets methods declared with Handles receive these controls' events.
    ''' </summary>
    Protected WithEvents hidDischargePrepared As System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents HdnSelectedDateTime As HtmlInputHidden
    Protected WithEvents ScriptManager1 As ScriptManager
    Protected WithEvents hdnTriage As HtmlInputHidden
    Protected WithEvents hidTriageNurseCode As HtmlInputHidden
    Protected WithEvents hidERNurseCode As HtmlInputHidden
    Protected WithEvents hidattendeddoctor As HtmlInputHidden
    Protected WithEvents updatepanel6 As UpdatePanel

    ''' <summary>
    ''' The field initializers above still run each time this constructor is called.
    ''' </summary>
    Public Sub New()
    End Sub
End Class
