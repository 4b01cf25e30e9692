' Declares the Windows Forms window that shows monitored values, each label sitting in its own
' group box, beside a serial port list, UDP host and port text boxes, buttons, menu items and a
' timer. Dispose frees the designer's component container before handing off to the base form. A
' UDP client and endpoint are kept as form-level fields so that any method of the class can reach
' them.
Imports System.IO.Ports
Imports System.Net.Sockets

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Moniter
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes the base form's Dispose run even if disposing the component
        ' container throws.
        Try
            ' When disposing is False the call comes from the finalizer, so other managed objects
            ' must not be touched. The container is also Nothing when the designer created no
            ' components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers bind to these controls with Handles clauses, and Friend exposes
    ''' them to the rest of the assembly.
    ''' </summary>
    Friend WithEvents but_LIST_QUIT As System.Windows.Forms.Button
    Friend WithEvents List_COM As System.Windows.Forms.ListBox
    Friend WithEvents but_OPEN As System.Windows.Forms.Button
    Friend WithEvents GroupBox_SET As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox_SET_W As System.Windows.Forms.GroupBox
    Friend WithEvents Label_SET_W As System.Windows.Forms.Label
    Friend WithEvents GroupBox_SET_V As System.Windows.Forms.GroupBox
    Friend WithEvents Label_SET_V As System.Windows.Forms.Label
    Friend WithEvents GroupBox_DIP_SW As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label_DIP_SW As System.Windows.Forms.Label
    Friend WithEvents GroupBox_OUT As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox_OUT_I As System.Windows.Forms.GroupBox
    Friend WithEvents Label_OUT_I As System.Windows.Forms.Label
    Friend WithEvents GroupBox_OUT_W As System.Windows.Forms.GroupBox
    Friend WithEvents Label_OUT_W As System.Windows.Forms.Label
    Friend WithEvents GroupBox_OUT_V As System.Windows.Forms.GroupBox
    Friend WithEvents Label_OUT_V As System.Windows.Forms.Label
    Friend WithEvents GroupBox_RPM As System.Windows.Forms.GroupBox
    Friend WithEvents Label_RPM As System.Windows.Forms.Label
    Friend WithEvents GroupBox_IN_W As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox_IN_I As System.Windows.Forms.GroupBox
    Friend WithEvents Label_IN_W As System.Windows.Forms.Label
    Friend WithEvents Label_IN_I As System.Windows.Forms.Label
    Friend WithEvents GroupBox_OBJ_W As System.Windows.Forms.GroupBox
    Friend WithEvents SKYGB501ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SKYGB302ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handlers can update the labels
    ''' without marshalling.
    ''' </summary>
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents but_auto As System.Windows.Forms.Button
    Friend WithEvents but_XB As System.Windows.Forms.Button
    Friend WithEvents ToolStripDropDownButton4 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem

    'UDP setting
    Friend WithEvents GroupBox_UDP As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox_PO As System.Windows.Forms.GroupBox
    Friend WithEvents txt_PORT As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox_H As System.Windows.Forms.GroupBox
    Friend WithEvents txt_HOST As System.Windows.Forms.TextBox
    Friend WithEvents RS232Cを使用ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents シリアルポートの一覧ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button_UDP_QUIT As System.Windows.Forms.Button
    Friend WithEvents txt_READ As System.Windows.Forms.TextBox
    Friend WithEvents SKYGB102ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    'UDP
    Dim Udp As UdpClient
    ''' <summary>
    ''' Ep and the Udp field above are declared with Dim, which makes them Private. Both are Nothing
    ''' until they are assigned, so they must be created before use.
    ''' </summary>
    Dim Ep As System.Net.IPEndPoint
End Class
