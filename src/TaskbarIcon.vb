Imports System.ComponentModel
''' <summary>
''' Hidden form that owns the tray icon and its right-click menu.
''' </summary>
Public NotInheritable Class TaskbarIcon
	Inherits System.Windows.Forms.Form
	Private contextMenu1 As ContextMenu
    Friend WithEvents menuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents menuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents notifyIcon1 As System.Windows.Forms.NotifyIcon
	Private components As IContainer
	
	''' <summary>
	''' CreateIcon must run before any event; iconMenu_Change uses notifyIcon1.
	''' </summary>
	Public Sub New()
    End Sub
	
	''' <summary>
	''' The icon file is loaded by relative path from the current directory.
	''' </summary>
	Sub CreateIcon()
		components = New Container
		contextMenu1 = New ContextMenu
		
		menuItem1 = New MenuItem
		menuItem2 = New MenuItem
		
		' Initialize contextMenu1 
		contextMenu1.MenuItems.AddRange(New MenuItem() {menuItem1})
		contextMenu1.MenuItems.AddRange(New MenuItem() {menuItem2})
		
		' Initialize menuItem1 
		menuItem1.Index = 0
        menuItem1.Text = "終了"
		
		' Setting Index after both items are added moves menuItem2 to the top, so "open" sits
		' above "exit".
		menuItem2.Index = 0
        menuItem2.Text = "ステータスモニターを開く"
		
		' Set up how the form should be displayed. 
		notifyIcon1 = New NotifyIcon(components)
		' Mono's NotifyIcon(IContainer) does not join the container, so Dispose would miss the icon.
		components.Add(notifyIcon1)
		' The Icon property sets the icon that will appear 
		' in the systray for this application. 
		
		notifyIcon1.Icon = New Icon("StatusMonitor.ico")
		
		' The ContextMenu property sets the menu that will 
		' appear when the systray icon is right clicked. 
		notifyIcon1.ContextMenu = Nothing
		
		' The Text property sets the text that will be displayed, 
		' in a tooltip, when the mouse hovers over the systray icon. 
        notifyIcon1.Text = "K65ステータスモニター"
        notifyIcon1.Visible = True
	End Sub
	
	
	 ''' <summary>
	 ''' notifyIcon1 belongs to components, so disposing it removes the tray icon.
	 ''' </summary>
	 Protected Overrides Sub Dispose(ByVal bDisposing As Boolean)
        If bDisposing Then
            If (Not components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(bDisposing)
    End Sub ' Dispose
	
	' This method is called to dynamically change the context menu 
	' of the notifyIcon1. 
	Private Sub notifyIcon1_DoubleClick(ByVal Sender As Object, ByVal Events As EventArgs) Handles notifyIcon1.DoubleClick
		iconMenu_Change(0)
	End Sub ' displayIcon
	
	Private Sub menuItem1_Click(ByVal Sender As Object, ByVal Events As EventArgs) Handles menuItem1.Click
		' -1 in giMinForm asks for exit. This handler itself closes nothing.
		giMinForm = -1
	End Sub ' exitApplication
	
	Private Sub menuItem2_Click(ByVal Sender As Object, ByVal Events As EventArgs) Handles menuItem2.Click
		iconMenu_Change(0)
	End Sub ' displayIcon
	
	Sub iconMenu_Change(ByVal menuType As Integer)
		' 1 attaches the menu for right-click; any other value removes it.
		giMinForm = menuType
		
		Select Case menuType
			' Change the contextMenu to contextMenu
			Case 1
				notifyIcon1.ContextMenu = contextMenu1
				' Otherwise, change the context menu back to null. 
			Case Else
				notifyIcon1.ContextMenu = Nothing
		End Select
	End Sub ' iconMenu_Change
End Class
