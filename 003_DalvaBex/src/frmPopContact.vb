' Holds the designer half of a partial Windows Forms class. It releases the designer's component
' container on disposal and declares the form's controls: call-number text boxes with title labels
' and buttons, nine drop labels, a date picker, nested layout panels, custom date text boxes and a
' rich-text user control. It also declares private flags and a public event that the class's other
' partial code can set and raise. The WithEvents fields let that code attach handlers through
' Handles clauses.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPopContact
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The container is disposed only on an explicit Dispose call (disposing is True), not
            ' during finalization, and only if the designer created it; otherwise components stays
            ' Nothing.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sits in Finally so the base Form still releases its handle and child controls even
            ' if disposing the container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses elsewhere in the class bind to these controls, and rebinds
    ''' them whenever a field is assigned a new instance.
    ''' </summary>
    Friend WithEvents lblCall9_Title As System.Windows.Forms.Label
    Friend WithEvents txtCall8_No As System.Windows.Forms.TextBox
    Friend WithEvents lblCall8_Title As System.Windows.Forms.Label
    Friend WithEvents txtCall7_No As System.Windows.Forms.TextBox
    Friend WithEvents lblCall7_Title As System.Windows.Forms.Label
    Friend WithEvents lvCallTitle As System.Windows.Forms.ListView
    Friend WithEvents btnCall9 As System.Windows.Forms.Button
    Friend WithEvents btnCall8 As System.Windows.Forms.Button
    Friend WithEvents btnCall7 As System.Windows.Forms.Button
    Friend WithEvents btnCall6 As System.Windows.Forms.Button
    Friend WithEvents btnCall5 As System.Windows.Forms.Button
    Friend WithEvents btnCall4 As System.Windows.Forms.Button
    Friend WithEvents btnCall3 As System.Windows.Forms.Button
    Friend WithEvents btnCall2 As System.Windows.Forms.Button
    Friend WithEvents lblDrp1 As System.Windows.Forms.Label
    Friend WithEvents lblDrp2 As System.Windows.Forms.Label
    Friend WithEvents lblDrp3 As System.Windows.Forms.Label
    Friend WithEvents lblDrp4 As System.Windows.Forms.Label
    Friend WithEvents lblDrp5 As System.Windows.Forms.Label
    Friend WithEvents lblDrp6 As System.Windows.Forms.Label
    Friend WithEvents lblDrp7 As System.Windows.Forms.Label
    Friend WithEvents lblDrp8 As System.Windows.Forms.Label
    Friend WithEvents lblDrp9 As System.Windows.Forms.Label
    Friend WithEvents dtpCreate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblPosition As System.Windows.Forms.Label
    Friend WithEvents txtPosition As System.Windows.Forms.TextBox
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents txtCompany As System.Windows.Forms.TextBox
    Friend WithEvents cmbShowName As System.Windows.Forms.ComboBox
    Friend WithEvents CDateTextbox4 As cDateTextbox
    Friend WithEvents CDateTextbox3 As cDateTextbox
    Friend WithEvents CDateTextbox2 As cDateTextbox
    Friend WithEvents CDateTextbox1 As cDateTextbox
    Friend WithEvents Uc_RichTextbox1 As uc_RichTextbox

    ''' <summary>
    ''' Like the other Boolean fields below, this starts as False until code in the class sets it.
    ''' </summary>
    Private isNewItem As Boolean

    ''' <summary>
    ''' Listeners attach with AddHandler or through a WithEvents reference to the form, and a
    ''' RaiseEvent with no listeners does nothing.
    ''' </summary>
    Public Event RetunResult As RetunResultEventHandler
    Private DeletePhoto As Boolean
    Private PhotoAvailable As Boolean

End Class
