' Code-behind for a pharmacy daily statement page with from and to date boxes and a search button.
' Each time the page loads, it fetches the first hospital record and asks the browser to run the
' dateload() script.
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls
Imports Cylaza.Sysatro.CAS.Core
Imports Cylaza.Sysatro.CAS.Domain

Public Class Pharmacy_DailyStatementdetailed
    Inherits System.Web.UI.Page
    Implements System.Web.SessionState.IRequiresSessionState

    Protected WithEvents ScriptManager1 As ScriptManager
    Protected WithEvents divLoadMessage As UpdateProgress
    Protected WithEvents txtfrom As TextBox
    Protected WithEvents txtto As TextBox
    Protected WithEvents butsearch As Button
    Protected WithEvents btnClose As Button
    Protected WithEvents LblMsg As HtmlGenericControl
    Protected WithEvents chidden As HtmlInputHidden
    Protected WithEvents UpdatePanel2 As UpdatePanel
    Protected WithEvents form1 As HtmlForm

    Dim _PharmacyBLL As New PharmacyBLL()
    Dim genfunc As New GenFunction()
    Dim decimalCount As Decimal

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Dim hospDTO As New HospitalDto()
        Dim hospBLL As New HospitalBLL()
        Dim hospCriteria As New Criteria()
        ' The index 0 takes only the first element of whatever collection Retrieve returns for a
        ' newly constructed Criteria.
        hospDTO = hospBLL.Retrieve(hospCriteria)(0)

        ' Page_Load also runs on postbacks, so dateload() is registered again on every request,
        ' not just the first.
        genfunc.RunScript(Me, "dateload();", True)
    End Sub

End Class
