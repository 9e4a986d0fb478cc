Imports ElnetoInterfaceEngine

''' <summary>
''' The example host: it does the host program's part for the property page and no more. It makes
''' the page by its ProgId, hands itself in, shows it, and answers what the page asks of its host.
''' </summary>
Public Class frmHost
    Inherits Form

    ''' <summary>
    ''' HostEngine is what the engine property hands to the page. It declares no members of its own.
    ''' </summary>
    Private Class HostEngine
        Implements IEngineAPI
    End Class

    Private ReadOnly m_engine As IEngineAPI = New HostEngine
    ''' <summary>
    ''' This is built when the form is constructed, so Outlook interop must be available before the
    ''' window can open.
    ''' </summary>
    Private ReadOnly m_outlook As New Microsoft.Office.Interop.Outlook.Application
    ''' <summary>
    ''' m_page is set only in Load. The button handlers, OnStatusChange and MouseLeave all use it,
    ''' so they depend on Load having run.
    ''' </summary>
    Private m_page As IModulePropAPI

    Private ReadOnly lblHelp As New Label With {.Dock = DockStyle.Fill, .Name = "lblHelp"}
    Private ReadOnly lblError As New Label With {.Dock = DockStyle.Right, .Width = 120, .ForeColor = Color.DarkRed, .Name = "lblError"}
    Private WithEvents cmdOk As New Button With {.Text = "OK", .Name = "cmdOk"}
    Private WithEvents cmdCancel As New Button With {.Text = "Cancel", .Name = "cmdCancel"}
    ''' <summary>
    ''' Apply starts disabled. Only OnStatusChange enables it, following the page's Dirty flag.
    ''' </summary>
    Private WithEvents cmdApply As New Button With {.Text = "&Apply", .Name = "cmdApply", .Enabled = False}
    Private WithEvents m_pageControl As Control

    Public Sub New()
        Text = "Example host"
        ClientSize = New Size(479, 460)
        Dim t_buttons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 32, .FlowDirection = FlowDirection.RightToLeft}
        ' With right-to-left flow, the first control added sits at the right edge: Apply, then
        ' Cancel, then OK.
        t_buttons.Controls.AddRange({cmdApply, cmdCancel, cmdOk})
        Dim t_helpLine As New Panel With {.Dock = DockStyle.Bottom, .Height = 28}
        t_helpLine.Controls.AddRange({lblHelp, lblError})
        Controls.AddRange({t_helpLine, t_buttons})
    End Sub

    Private Sub frmHost_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The page is created from its ProgId. The casts here and below require the object to be
        ' both an IModulePropAPI and a Control.
        m_page = CType(CreateObject("UC1_NET.UC1"), IModulePropAPI)
        m_page.SetHost(Me)
        m_pageControl = CType(m_page, Control)
        m_pageControl.Dock = DockStyle.Fill
        Controls.Add(m_pageControl)
        ' Bringing the page to the front lets its Fill docking take only the space the
        ' bottom-docked panels leave.
        m_pageControl.BringToFront()
        m_page.Enabled = True
    End Sub

    ' ---- What the page asks of its host (late-bound) ----

    Public ReadOnly Property engine As IEngineAPI
        Get
            Return m_engine
        End Get
    End Property

    Public ReadOnly Property OutlookApplication As Microsoft.Office.Interop.Outlook.Application
        Get
            Return m_outlook
        End Get
    End Property

    Public Sub OnStatusChange()
        ' Apply can be clicked only while the page reports unapplied changes.
        cmdApply.Enabled = m_page.Dirty
    End Sub

    Public Sub SetHotHelp(helpText As String, errorState As String)
        lblHelp.Text = helpText
        lblError.Text = errorState
    End Sub

    ' ---- The host's own buttons ----

    Private Sub cmdApply_Click(sender As Object, e As EventArgs) Handles cmdApply.Click
        m_page.Apply()
        ' This rechecks Dirty, so the button greys out once Apply has cleared it.
        OnStatusChange()
    End Sub

    Private Sub cmdOk_Click(sender As Object, e As EventArgs) Handles cmdOk.Click
        ' OK applies whether or not anything changed. Cancel closes without applying.
        m_page.Apply()
        Close()
    End Sub

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Close()
    End Sub

    Private Sub m_pageControl_MouseLeave(sender As Object, e As EventArgs) Handles m_pageControl.MouseLeave
        m_page.SendPropMessage("ResetHelpText", "")
    End Sub

End Class

Module Program
    ''' <summary>
    ''' Windows Forms and COM objects such as the page and Outlook need a single-threaded apartment.
    ''' </summary>
    <STAThread>
    Sub Main()
        Application.EnableVisualStyles()
        Application.Run(New frmHost)
    End Sub
End Module
