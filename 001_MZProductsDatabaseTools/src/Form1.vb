' Holds the designer-managed side of a Windows Forms window built on FormBasic: one field per
' control, a constructor that builds them, and a disposal override. The constructor runs
' InitializeComponent, which must finish before any code reads these fields, since until then each
' is Nothing. Dispose releases the components container only on explicit disposal, then always
' hands off to the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Form1
    Inherits GARTALIN.Windows.Forms.FormBasic

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block guarantees the base form is disposed even if disposing the container
        ' throws.
        Try
            ' When disposing is False the call comes from finalization, so managed objects are
            ' left alone; components stays Nothing if no component needed a container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs on both paths, so the base class always sees the same disposing flag the caller
            ' passed.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls; assigning a new object to a field
    ''' moves those handlers to the new object and detaches them from the old one.
    ''' </summary>
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Buttons, group boxes and text boxes of the GARTALIN types mix here with standard WinForms
    ''' controls, so a control's members depend on which library its field declares.
    ''' </summary>
    Friend WithEvents btnCloseMe As GARTALIN.Windows.Forms.CButton
    Friend WithEvents GroupBoxControl1 As GARTALIN.Windows.Forms.GroupBoxControl
    Friend WithEvents btnBackUpLocal As GARTALIN.Windows.Forms.CButton
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtProduct1 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBoxControl2 As GARTALIN.Windows.Forms.GroupBoxControl
    Friend WithEvents CButton1 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents ProgressBar2 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtProduct2 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBoxControl3 As GARTALIN.Windows.Forms.GroupBoxControl
    Friend WithEvents txtProduct3 As GARTALIN.Windows.Forms.Controls.TextBoxControl
    Friend WithEvents cbServerNames As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents CButton3 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents CButton2 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents CButton4 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents ProgressBar3 As System.Windows.Forms.ProgressBar
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtDataBaseName As GARTALIN.Windows.Forms.Controls.TextBoxControl
    Friend WithEvents GroupBoxControl4 As GARTALIN.Windows.Forms.GroupBoxControl
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ProgressBar4 As System.Windows.Forms.ProgressBar
    Friend WithEvents CButton5 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents txtProduct4 As GARTALIN.Windows.Forms.Controls.TextBoxControl
    Friend WithEvents CButton6 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents TextBoxControl2 As GARTALIN.Windows.Forms.Controls.TextBoxControl
    Friend WithEvents cbServerNames1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents CButton7 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents TextBoxControl3 As GARTALIN.Windows.Forms.Controls.TextBoxControl
    ''' <summary>
    ''' The tab control's type comes from the TabControlWithoutHeader.Dotnetrix namespace rather
    ''' than System.Windows.Forms; TabPage1 to TabPage5 are plain WinForms pages.
    ''' </summary>
    Friend WithEvents TabControl1 As TabControlWithoutHeader.Dotnetrix.Samples.VB.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents LabelControl1 As GARTALIN.Windows.Forms.Controls.LabelControl
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents txtbackTo As GARTALIN.Windows.Forms.Controls.TextBoxControl
    ''' <summary>
    ''' These four fields use DevExpress ButtonEdit, an editor that carries its own embedded
    ''' buttons, unlike the plain text boxes above.
    ''' </summary>
    Friend WithEvents txtFrom As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtTo As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtpPath As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtbPath As DevExpress.XtraEditors.ButtonEdit
End Class
