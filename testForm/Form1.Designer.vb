<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 重寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗體設計工具所需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TelnoToDockManager1 As TelnoTo.Framework.UIControls.TelnoToDockManager
    Friend WithEvents _Form1AutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl
    Friend WithEvents _Form1UnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _Form1UnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _Form1UnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _Form1UnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents TelnoToListView1 As TelnoTo.Framework.UIControls.TelnoToListView
    Friend WithEvents TelnoToCheckEditor1 As TelnoTo.Framework.UIControls.TelnoToCheckEditor
    Friend WithEvents TelnoToCheckEditor2 As TelnoTo.Framework.UIControls.TelnoToCheckEditor
    Friend WithEvents TelnoToCheckEditor4 As TelnoTo.Framework.UIControls.TelnoToCheckEditor
    Friend WithEvents TelnoToCheckEditor3 As TelnoTo.Framework.UIControls.TelnoToCheckEditor
    Friend WithEvents TelnoToCheckEditor6 As TelnoTo.Framework.UIControls.TelnoToCheckEditor
    Friend WithEvents TelnoToCheckEditor5 As TelnoTo.Framework.UIControls.TelnoToCheckEditor
    Friend WithEvents TelnoToDateTimeEditor8 As TelnoTo.Framework.UIControls.TelnoToDateTimeEditor
    Friend WithEvents TelnoToDateTimeEditor7 As TelnoTo.Framework.UIControls.TelnoToDateTimeEditor
    Friend WithEvents TelnoToDateTimeEditor6 As TelnoTo.Framework.UIControls.TelnoToDateTimeEditor
    Friend WithEvents TelnoToDateTimeEditor5 As TelnoTo.Framework.UIControls.TelnoToDateTimeEditor
    Friend WithEvents TelnoToDateTimeEditor9 As TelnoTo.Framework.UIControls.TelnoToDateTimeEditor
    Friend WithEvents TelnoToDateTimeEditor10 As TelnoTo.Framework.UIControls.TelnoToDateTimeEditor
    Friend WithEvents TelnoToDateTimeEditor1 As TelnoTo.Framework.UIControls.TelnoToDateTimeEditor
    Friend WithEvents TelnoToCheckEditor7 As TelnoTo.Framework.UIControls.TelnoToCheckEditor
    Friend WithEvents TelnoToDateTimeEditor2 As TelnoTo.Framework.UIControls.TelnoToDateTimeEditor
    Friend WithEvents TelnoToTree1 As TelnoTo.Framework.UIControls.TelnoToTree
    Friend WithEvents TelnoToCheckEditor10 As TelnoTo.Framework.UIControls.TelnoToCheckEditor
    Friend WithEvents TelnoToCheckEditor8 As TelnoTo.Framework.UIControls.TelnoToCheckEditor
    Friend WithEvents TelnoToCheckEditor9 As TelnoTo.Framework.UIControls.TelnoToCheckEditor
    Friend WithEvents TelnoToCheckEditor11 As TelnoTo.Framework.UIControls.TelnoToCheckEditor
    Friend WithEvents TelnoToStatusBar1 As TelnoTo.Framework.UIControls.TelnoToStatusBar
    Friend WithEvents TelnoToOptionSet1 As TelnoTo.Framework.UIControls.TelnoToOptionSet
    Friend WithEvents TelnoToToolTipManager1 As TelnoTo.Framework.UIControls.TelnoToToolTipManager
    Friend WithEvents TelnoToDayView1 As TelnoTo.Framework.UIControls.TelnoToDayView
    Friend WithEvents TelnoToCalendarLook1 As TelnoTo.Framework.UIControls.TelnoToCalendarLook
    Friend WithEvents TelnoToMonthViewSingle1 As TelnoTo.Framework.UIControls.TelnoToMonthViewSingle
    Friend WithEvents TelnoToCalendarInfo1 As TelnoTo.Framework.UIControls.TelnoToCalendarInfo
    Friend WithEvents TelnoToMaskedEdit1 As TelnoTo.Framework.UIControls.TelnoToMaskedEdit
    Friend WithEvents TelnoToMaskedEdit5 As TelnoTo.Framework.UIControls.TelnoToMaskedEdit
    Friend WithEvents TelnoToMaskedEdit4 As TelnoTo.Framework.UIControls.TelnoToMaskedEdit
    Friend WithEvents TelnoToMaskedEdit3 As TelnoTo.Framework.UIControls.TelnoToMaskedEdit
    Friend WithEvents TelnoToMaskedEdit2 As TelnoTo.Framework.UIControls.TelnoToMaskedEdit
    Friend WithEvents TelnoToMaskedEdit6 As TelnoTo.Framework.UIControls.TelnoToMaskedEdit
    Friend WithEvents TelnoToButton1 As TelnoTo.Framework.UIControls.TelnoToButton
    Friend WithEvents TelnoToDateTimeEditor3 As TelnoTo.Framework.UIControls.TelnoToDateTimeEditor
    Friend WithEvents TelnoToDateTimeEditor4 As TelnoTo.Framework.UIControls.TelnoToDateTimeEditor
    Friend WithEvents TelnoToCheckEditor12 As TelnoTo.Framework.UIControls.TelnoToCheckEditor
    Friend WithEvents TelnoToOptionSet3 As TelnoTo.Framework.UIControls.TelnoToOptionSet
    Friend WithEvents TelnoToMaskedEdit7 As TelnoTo.Framework.UIControls.TelnoToMaskedEdit
    Friend WithEvents TelnoToMaskedEdit8 As TelnoTo.Framework.UIControls.TelnoToMaskedEdit

End Class
