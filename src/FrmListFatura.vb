' Holds the designer-declared controls of a DevExpress XtraForm that lists records in a grid:
' numbered grid columns, repository editors that those columns can use for their cells, two
' userFiltre filter controls, a popup menu of bar buttons and a group control. Each control is a
' WithEvents field, so a Handles clause anywhere in this partial class can bind to its events, and
' assigning a new instance to a field moves those bindings to it. The Yon field is the only state
' here that is not a control.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout
Imports System.Data.SqlClient
Imports ObredexEntegratorCommon.Obredex.Ent.Common.Enums
Imports ObredexIrsaliyeForms.Obredex.Ent.Irsaliye.Forms
Imports ObredexCommon.Obredex.Enums
Imports ObredexFaturaForms.Obredex.Ent.Fatura.Forms
Imports ObredexEntegratorCommon.Obredex.Entegrator
Imports ObredexEntegratorEDM.Obredex.Entegration.EDM.Entities
Imports ObredexEntegratorEDM.Obredex.Entegration.EDM.UseCase
Imports ObredexEntegratorUyumsoft.Obredex.Entegration.Invoice.InvoiceResult
Imports ObredexForms
Imports ObredexIrsaliyeForms.Obredex.Ent.Irsaliye
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmListFatura
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The GridColumn numbering has gaps, so a column's number says nothing about its position or
    ''' order in the view.
    ''' </summary>
    Friend WithEvents GridColumn45 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A repository item is an editor definition that a grid column points to, so one item can
    ''' render every cell of that column and can be shared by several columns.
    ''' </summary>
    Friend WithEvents secGoruntule As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    ''' <summary>
    ''' This type name is unqualified and is resolved through the Imports above and the project
    ''' namespace, while UserFiltre1 spells out VelveTix.userFiltre. Changing the imports can change
    ''' which userFiltre this field binds to.
    ''' </summary>
    Friend WithEvents UserFiltreFatura1 As userFiltre
    Friend WithEvents GridColumn46 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn47 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn48 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn49 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn50 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn51 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn52 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn53 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn54 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn55 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn56 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn57 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A check edit shows a Boolean cell value as a check box.
    ''' </summary>
    Friend WithEvents IptalMi As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents GridColumn58 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A lookup edit stores a key in the cell and shows the matching display text from its own data
    ''' source. It shows no text for a key its data source lacks.
    ''' </summary>
    Friend WithEvents secmodul As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridColumn59 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn60 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn61 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn62 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn63 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn64 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn65 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn66 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn67 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn68 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn69 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn70 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn71 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn72 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn73 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn74 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn75 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Same lookup pattern as secmodul, with its own separate data source.
    ''' </summary>
    Friend WithEvents secKullanici As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridColumn76 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn77 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn78 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn79 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents UserFiltre1 As VelveTix.userFiltre
    Friend WithEvents GridColumn80 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn81 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn117 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' The identifier uses non-ASCII letters. VB allows this, but any code that names this column
    ''' must spell it exactly the same way.
    ''' </summary>
    Friend WithEvents Görüntüle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents secFaturaGoruntule As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    ''' <summary>
    ''' A PopupMenu holds links to bar items rather than the items themselves, so the buttons below
    ''' can also appear in other menus.
    ''' </summary>
    Friend WithEvents PopupMenu1 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridColumn84 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnEArsivIptal As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnArsivle As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnArsivdenCikar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFaturaAktar As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' Dim at class level is Private. The field keeps the enum's default value until it is
    ''' assigned, and it is shared by every method of the class.
    ''' </summary>
    Dim Yon As ObredexEntegratorCommon.Obredex.Ent.Common.Enums.Yon

End Class
