' Declares, as one part of the partial class Dashboard, the fields of a Telerik RadForm together
' with a few form-level variables. The fields are page views and their pages, grids, drop-down
' lists, text boxes, labels, picture boxes, buttons, a clock, a context menu, a theme component
' and a print document. Every control field is Friend WithEvents, so code anywhere in the assembly
' can reach it, and methods with Handles clauses can respond to its events. The variables at the
' end hold per-form state such as a company ID, a key string and a version string.
Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Imports Telerik.WinControls.Themes
Imports Telerik.WinControls.Enumerations
Imports System.Data.OleDb
Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Dashboard
    Inherits Telerik.WinControls.UI.RadForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The theme is held as a field of type VisualStudio2012LightTheme, so an instance of it
    ''' belongs to the form alongside the controls.
    ''' </summary>
    Friend WithEvents VisualStudio2012LightTheme1 As Telerik.WinControls.Themes.VisualStudio2012LightTheme
    ''' <summary>
    ''' WithEvents ties any Handles clause to the instance the field currently holds. If the field
    ''' is reassigned, those handlers move to the new object and stop receiving events from the old
    ''' one.
    ''' </summary>
    Friend WithEvents pages As Telerik.WinControls.UI.RadPageView
    Friend WithEvents company As Telerik.WinControls.UI.RadPageViewPage
    Friend WithEvents newinfo As Telerik.WinControls.UI.RadPageViewPage
    Friend WithEvents tarazname As Telerik.WinControls.UI.RadPageViewPage
    Friend WithEvents soodozian As Telerik.WinControls.UI.RadPageViewPage
    Friend WithEvents motefareghe As Telerik.WinControls.UI.RadPageViewPage
    Friend WithEvents dashboardtab As Telerik.WinControls.UI.RadPageViewPage
    Friend WithEvents dashboardshow As Telerik.WinControls.UI.RadButton
    Friend WithEvents CustomShape1 As Telerik.WinControls.OldShapeEditor.CustomShape
    Friend WithEvents hsplit1 As System.Windows.Forms.PictureBox
    Friend WithEvents searchbox As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents taraznameshow As Telerik.WinControls.UI.RadButton
    Friend WithEvents vsplit1 As System.Windows.Forms.PictureBox
    Friend WithEvents search_btn_pages As System.Windows.Forms.PictureBox
    Friend WithEvents pagesmenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' InsertPages is a second RadPageView, separate from pages. A RadPageView shows one of its
    ''' pages at a time, so tabInsertExcel and tabInsertForm are alternative views within it.
    ''' </summary>
    Friend WithEvents InsertPages As Telerik.WinControls.UI.RadPageView
    Friend WithEvents tabInsertExcel As Telerik.WinControls.UI.RadPageViewPage
    Friend WithEvents tabInsertForm As Telerik.WinControls.UI.RadPageViewPage
    Friend WithEvents lbhelpinsert As Telerik.WinControls.UI.RadLabel
    Friend WithEvents vsplit2 As System.Windows.Forms.PictureBox
    Friend WithEvents InstGrid As Telerik.WinControls.UI.RadGridView
    Friend WithEvents openbtn As Telerik.WinControls.UI.RadButton
    Friend WithEvents importbtn As Telerik.WinControls.UI.RadButton
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lbimporthlp As Telerik.WinControls.UI.RadLabel
    ''' <summary>
    ''' Each field ending in 2 (InstGrid2, lbimporthlp2, importbtn2, InstCompany2) has the same type
    ''' as its unsuffixed counterpart. Any change to one of a pair should be checked against the
    ''' other.
    ''' </summary>
    Friend WithEvents InstGrid2 As Telerik.WinControls.UI.RadGridView
    Friend WithEvents InstbtnAddCol As Telerik.WinControls.UI.RadButton
    Friend WithEvents lbimporthlp2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents importbtn2 As Telerik.WinControls.UI.RadButton
    Friend WithEvents InstCompany2 As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents InstCompany As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents ToolTabStrip4 As Telerik.WinControls.UI.Docking.ToolTabStrip
    Friend WithEvents compGroup1 As Telerik.WinControls.UI.RadGroupBox
    Friend WithEvents lbcompselect1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents compselect1 As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents lbcompcomment1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents compcommenttxt1 As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents lbcompname1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents compnametxt1 As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents compGroup As Telerik.WinControls.UI.RadGroupBox
    Friend WithEvents compAddbtn As Telerik.WinControls.UI.RadButton
    Friend WithEvents lbcompcomment As Telerik.WinControls.UI.RadLabel
    Friend WithEvents compCommenttxt As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents lbcompname As Telerik.WinControls.UI.RadLabel
    Friend WithEvents compNametxt As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents compDelbtn As Telerik.WinControls.UI.RadButton
    Friend WithEvents compEditbtn As Telerik.WinControls.UI.RadButton
    Friend WithEvents editinfo As Telerik.WinControls.UI.RadPageViewPage
    Friend WithEvents lbedityear As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lbeditcomp As Telerik.WinControls.UI.RadLabel
    Friend WithEvents editcomp As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents lbedithlp As Telerik.WinControls.UI.RadLabel
    Friend WithEvents editinfobtn As Telerik.WinControls.UI.RadButton
    Friend WithEvents editgrid As Telerik.WinControls.UI.RadGridView
    ''' <summary>
    ''' edityearlist holds a list of entries and can have several selected at once.
    ''' </summary>
    Friend WithEvents edityearlist As Telerik.WinControls.UI.RadListView
    Friend WithEvents clock As Telerik.WinControls.UI.RadClock
    Friend WithEvents lbtoday As Telerik.WinControls.UI.RadLabel
    Friend WithEvents timegroup As Telerik.WinControls.UI.RadGroupBox
    Friend WithEvents pic_help As System.Windows.Forms.PictureBox
    Friend WithEvents cellbtnbg As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' celbtn0 through celbtn3 are four PictureBox fields numbered from zero, declared next to
    ''' cellbtnbg, which shares their type.
    ''' </summary>
    Friend WithEvents celbtn0 As System.Windows.Forms.PictureBox
    Friend WithEvents celbtn1 As System.Windows.Forms.PictureBox
    Friend WithEvents celbtn2 As System.Windows.Forms.PictureBox
    Friend WithEvents celbtn3 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' This field starts a run of twenty-two RadButton fields, each ending in Print. Together with
    ''' every other WithEvents control, each one stays Nothing until it is assigned.
    ''' </summary>
    Friend WithEvents bazdehforooshPrint As Telerik.WinControls.UI.RadButton
    Friend WithEvents bazdehdaraiePrint As Telerik.WinControls.UI.RadButton
    Friend WithEvents bazdehsarmayePrint As Telerik.WinControls.UI.RadButton
    Friend WithEvents darsadtaghirsoodPrint As Telerik.WinControls.UI.RadButton
    Friend WithEvents bazdehsarmayedargardeshPrint As Telerik.WinControls.UI.RadButton
    Friend WithEvents bazdehdaraiesabetPrint As Telerik.WinControls.UI.RadButton
    Friend WithEvents bazdehsarmayegozaribolandmodatPrint As Telerik.WinControls.UI.RadButton
    Friend WithEvents soodeharsahmPrint As Telerik.WinControls.UI.RadButton
    Friend WithEvents jaryannaghdiharsahmPrint As Telerik.WinControls.UI.RadButton
    Friend WithEvents bazdehnaghdidaraiePrint As Telerik.WinControls.UI.RadButton
    Friend WithEvents tavanpardakhtsoodenaghdiPrint As Telerik.WinControls.UI.RadButton
    Friend WithEvents bazdehdaraiealtmenPrint As Telerik.WinControls.UI.RadButton
    Friend WithEvents nesbatsarmayebebedehialtmenPrint As Telerik.WinControls.UI.RadButton
    Friend WithEvents sarmayedargardeshbedaraiealtmenPrint As Telerik.WinControls.UI.RadButton
    Friend WithEvents soodeanbashtebedaraiealtmenPrint As Telerik.WinControls.UI.RadButton
    Friend WithEvents sumaltmenPrint As Telerik.WinControls.UI.RadButton
    Friend WithEvents gheymattamamshodebeforoshPrint As Telerik.WinControls.UI.RadButton
    Friend WithEvents sarmayedargardeshmoPrint As Telerik.WinControls.UI.RadButton
    Friend WithEvents bazdehsarmayegozarimoPrint As Telerik.WinControls.UI.RadButton
    Friend WithEvents dafaatvarizbestankaranPrint As Telerik.WinControls.UI.RadButton
    Friend WithEvents motevasethesabbestankaranPrint As Telerik.WinControls.UI.RadButton
    Friend WithEvents dovrevarizbestankaranmoPrint As Telerik.WinControls.UI.RadButton
    Friend WithEvents tabdovreselect As Telerik.WinControls.UI.RadPageViewPage
    Friend WithEvents tabdovrezamani_com As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents tabdovrezamani_lbl As Telerik.WinControls.UI.RadLabel
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents tabdovrezamani_btn As Telerik.WinControls.UI.RadButton
    ''' <summary>
    ''' A single RadPrintDocument field is declared, while there are twenty-two Print buttons.
    ''' </summary>
    Friend WithEvents RadPrintDocument1 As Telerik.WinControls.UI.RadPrintDocument

    'Variables
    Dim strSql As String
    ''' <summary>
    ''' ImportPath is Private and starts as Nothing. Each Dashboard instance keeps its own value.
    ''' </summary>
    Dim ImportPath As String
    ''' <summary>
    ''' A Boolean field defaults to False, so each new Dashboard starts with this flag unset.
    ''' </summary>
    Dim PageTab_click As Boolean 'Checking if pagetab has been clicked for current form by userclickform
    ''' <summary>
    ''' Company_ID is Public and defaults to 0 until it is assigned, so any code holding a Dashboard
    ''' reference can read or overwrite it. Code that reads it should not take 0 as a chosen company
    ''' without checking how it was set.
    ''' </summary>
    Public Company_ID As Integer 'Selected Compnay ID
    ''' <summary>
    ''' SecureKey is Public and starts as Nothing. Any code with a reference to the form can read or
    ''' replace it.
    ''' </summary>
    Public SecureKey As String 'Software security Key
    ''' <summary>
    ''' SoftwareVersion is Private, unlike the two Public fields above, so other forms cannot read
    ''' it through a Dashboard reference. It starts as Nothing.
    ''' </summary>
    Dim SoftwareVersion As String 'Software version
    'Formatting Grid Cells

End Class
