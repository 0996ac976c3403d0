' Declares the state of a Windows Forms main window that renders symbols into off-screen images: a
' symbol collection, six Bitmap and Graphics pairs (composite, per-unit, JIS and ASME surface
' finish, welding, FCF preview), flags, and the designer's controls. It also binds three Win32
' functions and two message constants that together add a font to the system font table, record it
' in the profile, and tell every top-level window that fonts changed. It keeps a
' PrivateFontCollection, which loads fonts for this process only. The class is partial and
' designer-generated, so the region's fields are rewritten whenever the form is edited in the
' designer.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports System.Drawing.Printing
Imports Y14._5_GDT.clsSymbol

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Untyped VB Collection: items come back as Object and need a cast, and indexing is 1-based
    ''' rather than 0-based.
    ''' </summary>
    Private mColSymbols As Collection 'collection of fonts to use

    'Composite bitmap
    Private mBmpCompBitmap As Bitmap
    ''' <summary>
    ''' Each Graphics sits beside the Bitmap it is named for; if it is obtained from that bitmap,
    ''' replacing the bitmap means disposing and recreating its Graphics, or drawing goes to the old
    ''' image.
    ''' </summary>
    Private mgCompBitmap As Graphics

    'PerUnit bitmap
    Private mBmpPerUnitBitmap As Bitmap
    ''' <summary>
    ''' Same Bitmap and Graphics pairing as the composite fields, here for the per-unit image.
    ''' </summary>
    Private mgPerUnitBitmap As Graphics

    'Surface Finish JIS bitmap
    Private mBmpJISBitmap As Bitmap
    ''' <summary>
    ''' Same pairing, for the JIS surface finish image.
    ''' </summary>
    Private mgJISBitmap As Graphics

    'Surface Finish ASME bitmap
    Private mBmpSFBitmap As Bitmap
    ''' <summary>
    ''' Same pairing, for the ASME surface finish image.
    ''' </summary>
    Private mgSFBitmap As Graphics

    'Welding bitmap
    Private mBmpWeldBitmap As Bitmap
    ''' <summary>
    ''' Same pairing, for the welding image.
    ''' </summary>
    Private mgWeldBitmap As Graphics

    'FCF preview bitmap
    Private mBmpFCFBitmap As Bitmap
    ''' <summary>
    ''' Same pairing, for the FCF preview image.
    ''' </summary>
    Private mgFCFBitmap As Graphics
    ''' <summary>
    ''' Class-level Boolean, so it starts False until code sets it.
    ''' </summary>
    Private mKeySent As Boolean
    'Set once the off-screen bitmaps have been created
    Private mBitmapsCreated As Boolean
    ''' <summary>
    ''' Broadcast handle: a message sent to it goes to every top-level window in the system.
    ''' </summary>
    Const HWND_BROADCAST As Integer = &HFFFF
    ''' <summary>
    ''' Message that tells windows the system font table has changed, so they re-enumerate fonts;
    ''' its wParam and lParam carry no data.
    ''' </summary>
    Const WM_FONTCHANGE As Integer = &H1D

    ''' <summary>
    ''' ANSI entry point; lParam is declared as String, so it is marshaled as a pointer to an ANSI
    ''' string. Sent to the broadcast handle, it blocks until every top-level window has handled the
    ''' message.
    ''' </summary>
    Private Declare Function SendMessage Lib "user32.dll" Alias "SendMessageA" _
        (ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As String) As Integer

    ''' <summary>
    ''' Adds the fonts in a font file to the system font table for the current session and returns
    ''' how many were added; zero means none were loaded. Fonts added this way stay until the
    ''' session ends or they are removed.
    ''' </summary>
    Private Declare Function AddFontResource Lib "gdi32" Alias "AddFontResourceA" _
        (ByVal lpFileName As String) As Integer

    ''' <summary>
    ''' Writes a key under a section of the user profile (win.ini, which current Windows maps to the
    ''' registry); the Boolean return is False when the write fails.
    ''' </summary>
    Private Declare Function WriteProfileString Lib "kernel32.dll" _
(ByVal lpszSection As String, _
ByVal lpszKeyName As String, _
ByVal lpszString As String) _
 As Boolean

    ''' <summary>
    ''' Fonts loaded here are visible only to this process and not to other programs, unlike fonts
    ''' added through AddFontResource. Its FontFamily objects stay valid only while the collection
    ''' itself is alive and undisposed.
    ''' </summary>
    Dim pfc As PrivateFontCollection

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

#Region "Windows Form Designer generated code"

    ''' <summary>
    ''' Declared WithEvents so event handlers can attach through Handles clauses; the numbers in the
    ''' names follow the order in which the designer created the controls, not the order on screen.
    ''' </summary>
    Friend WithEvents Button82 As System.Windows.Forms.Button
    Friend WithEvents Button78 As System.Windows.Forms.Button
    Friend WithEvents Button80 As System.Windows.Forms.Button
    Friend WithEvents Button69 As System.Windows.Forms.Button
    Friend WithEvents Button68 As System.Windows.Forms.Button
    Friend WithEvents Button67 As System.Windows.Forms.Button
    Friend WithEvents Button66 As System.Windows.Forms.Button
    Friend WithEvents Button65 As System.Windows.Forms.Button
    Friend WithEvents Button64 As System.Windows.Forms.Button
    Friend WithEvents Button63 As System.Windows.Forms.Button
    Friend WithEvents Button62 As System.Windows.Forms.Button
    Friend WithEvents Button61 As System.Windows.Forms.Button
    Friend WithEvents Button60 As System.Windows.Forms.Button
    Friend WithEvents Button59 As System.Windows.Forms.Button
    Friend WithEvents Button58 As System.Windows.Forms.Button
    Friend WithEvents Button57 As System.Windows.Forms.Button
    Friend WithEvents Button56 As System.Windows.Forms.Button
    Friend WithEvents Button55 As System.Windows.Forms.Button
    Friend WithEvents Button54 As System.Windows.Forms.Button
    Friend WithEvents Button53 As System.Windows.Forms.Button
    Friend WithEvents Button103 As System.Windows.Forms.Button
    Friend WithEvents Button102 As System.Windows.Forms.Button
    Friend WithEvents Button101 As System.Windows.Forms.Button
    Friend WithEvents Button100 As System.Windows.Forms.Button
    Friend WithEvents Button99 As System.Windows.Forms.Button
    Friend WithEvents Button98 As System.Windows.Forms.Button
    Friend WithEvents Button97 As System.Windows.Forms.Button
    Friend WithEvents Button96 As System.Windows.Forms.Button
    Friend WithEvents Button95 As System.Windows.Forms.Button
    Friend WithEvents Button94 As System.Windows.Forms.Button
    Friend WithEvents Button93 As System.Windows.Forms.Button
    Friend WithEvents Button92 As System.Windows.Forms.Button
    Friend WithEvents Button91 As System.Windows.Forms.Button
    Friend WithEvents Button90 As System.Windows.Forms.Button
    Friend WithEvents Button109 As System.Windows.Forms.Button
    Friend WithEvents Button108 As System.Windows.Forms.Button
    Friend WithEvents Button107 As System.Windows.Forms.Button
    Friend WithEvents Button106 As System.Windows.Forms.Button
    Friend WithEvents Button105 As System.Windows.Forms.Button
    Friend WithEvents Button104 As System.Windows.Forms.Button
    Friend WithEvents Button33 As System.Windows.Forms.Button
    Friend WithEvents Button32 As System.Windows.Forms.Button
    Friend WithEvents Button31 As System.Windows.Forms.Button
    Friend WithEvents Button30 As System.Windows.Forms.Button
    Friend WithEvents Button29 As System.Windows.Forms.Button
    Friend WithEvents Button41 As System.Windows.Forms.Button
    Friend WithEvents Button35 As System.Windows.Forms.Button
    Friend WithEvents Button34 As System.Windows.Forms.Button
    Friend WithEvents Button42 As System.Windows.Forms.Button
    Friend WithEvents Button40 As System.Windows.Forms.Button
    Friend WithEvents Button39 As System.Windows.Forms.Button
    Friend WithEvents Button38 As System.Windows.Forms.Button
    Friend WithEvents Button37 As System.Windows.Forms.Button
    Friend WithEvents Button36 As System.Windows.Forms.Button
    Friend WithEvents Button76 As System.Windows.Forms.Button
    Friend WithEvents Button75 As System.Windows.Forms.Button
    Friend WithEvents Button74 As System.Windows.Forms.Button
    Friend WithEvents Button28 As System.Windows.Forms.Button
    Friend WithEvents Button27 As System.Windows.Forms.Button
    Friend WithEvents Button26 As System.Windows.Forms.Button
    Friend WithEvents Button24 As System.Windows.Forms.Button
    Friend WithEvents Button25 As System.Windows.Forms.Button
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button79 As System.Windows.Forms.Button
    Friend WithEvents Button81 As System.Windows.Forms.Button
    Friend WithEvents Button73 As System.Windows.Forms.Button
    Friend WithEvents Button72 As System.Windows.Forms.Button
    Friend WithEvents Button71 As System.Windows.Forms.Button
    Friend WithEvents Button70 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button77 As System.Windows.Forms.Button
    ''' <summary>
    ''' Button for the character map.
    ''' </summary>
    Friend WithEvents btnCharMap As System.Windows.Forms.Button
    ''' <summary>
    ''' Radio buttons that choose between composite and stacked layout.
    ''' </summary>
    Friend WithEvents rbtComposite As System.Windows.Forms.RadioButton
    Friend WithEvents rbtStacked As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Symbol chosen for the composite layout.
    ''' </summary>
    Friend WithEvents cboCompositeSymbol As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Four check boxes numbered 0 to 3; each number matches the cboComp and txtComp control with
    ''' the same suffix below.
    ''' </summary>
    Friend WithEvents chkComp0 As System.Windows.Forms.CheckBox
    Friend WithEvents chkComp1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkComp2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkComp3 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Group box holding the datum options for the composite layout.
    ''' </summary>
    Friend WithEvents gbxCompDatums As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Primary, secondary and tertiary check boxes, one for each datum level, declared here in
    ''' reverse order.
    ''' </summary>
    Friend WithEvents chkCompTransTertiary As System.Windows.Forms.CheckBox
    Friend WithEvents chkCompTransSecondary As System.Windows.Forms.CheckBox
    Friend WithEvents chkCompTransPrimary As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Each numbered set pairs a combo box with a text box and a label; the label numbers do not
    ''' follow the set numbers.
    ''' </summary>
    Friend WithEvents cboComp0 As System.Windows.Forms.ComboBox
    Friend WithEvents txtComp0 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cboComp1 As System.Windows.Forms.ComboBox
    Friend WithEvents txtComp1 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cboComp2 As System.Windows.Forms.ComboBox
    Friend WithEvents txtComp2 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cboComp3 As System.Windows.Forms.ComboBox
    Friend WithEvents txtComp3 As System.Windows.Forms.TextBox
#End Region

End Class
