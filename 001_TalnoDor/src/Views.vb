' Declares the controls and private state of the Views form, a designer-generated partial class
' built on BgForm2. Every control field is Friend WithEvents, so handlers in any part of the class
' can attach through Handles clauses, and code in the same assembly can reach the controls. The
' ribbon tabs, panels and bars group the button items, while the combo items, labels and progress
' bar item hold the rest of the UI.
Imports MySql.Data.MySqlClient
Imports Microsoft.Office.Interop ' 'this is to connect and use excel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Views
    Inherits BgForm2

    'Required by the Windows Form Designer

    Friend WithEvents LYOutComboItem As DevComponents.Editors.ComboItem
    Friend WithEvents TYOutComboItem As DevComponents.Editors.ComboItem
    Friend WithEvents CYOutComboItem As DevComponents.Editors.ComboItem
    Friend WithEvents LMOutComboItem As DevComponents.Editors.ComboItem
    Friend WithEvents TMOutComboItem As DevComponents.Editors.ComboItem
    Friend WithEvents CMComboItem As DevComponents.Editors.ComboItem
    Friend WithEvents MSOutComboItem As DevComponents.Editors.ComboItem
    Friend WithEvents YDOutComboItem As DevComponents.Editors.ComboItem
    Friend WithEvents LabelItem1 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents LabelItem3 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents LabelItem4 As DevComponents.DotNetBar.LabelItem
    ''' <summary>
    ''' This is a DotNetBar ProgressBarItem, not a Windows Forms ToolStrip control, despite its
    ''' name.
    ''' </summary>
    Friend WithEvents ToolStripProgressBar As DevComponents.DotNetBar.ProgressBarItem
    Friend WithEvents LabelItem5 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents LabelItem6 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents LabelItem7 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents LabelItem8 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents InPerItemButtonItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents OutPerItemButtonItem As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' In DotNetBar a RibbonPanel holds a tab's contents and a RibbonTabItem is its header. This
    ''' pair and the Finance pair below each declare one of each.
    ''' </summary>
    Friend WithEvents UsersRibbonPanel As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents UsersRibbonTabItem As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents RibbonBar4 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents TXTButtonItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents NOButtonItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents DTButtonItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents NoEqButtonItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents NoGrtrButtonItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents NoLessButtonItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents DTEqButtonItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents DTGtrButtonItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents DTLessButtonItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents OptionsButtonItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents AllUAButtonItem10 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents AllEventsButtonItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem6 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem8 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents INEventsButtonItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem9 As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' ComboItem entries are DevComponents editor list entries that a combo box shows, not
    ''' standalone controls.
    ''' </summary>
    Friend WithEvents ComboItem1 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem2 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem3 As DevComponents.Editors.ComboItem
    Friend WithEvents TSInflowButtonItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents FinanceRibbonPanel As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents FinanceRibbonTabItem As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents RibbonBar15 As DevComponents.DotNetBar.RibbonBar

    ''' <summary>
    ''' Dim at class level makes these strings Private to Views. They start as Nothing until
    ''' assigned, so any code reading them must allow for a null reference.
    ''' </summary>
    Dim VCode As String
    Dim VName As String
    Dim VValue As String


    ''' <summary>
    ''' As a Boolean field it starts False when the form is constructed and stays so until code sets
    ''' it.
    ''' </summary>
    Dim Comboloaded As Boolean

    'the variables for stock items

End Class
