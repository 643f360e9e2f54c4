Imports System.Drawing.Drawing2D

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class form_mainform
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ToolStripSeparator31 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents EdgeDetectToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HorizontalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VerticalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator32 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Usc_sidebar1 As usc_sidebar
    Friend WithEvents bildanzeigemenu1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents FarbeVerwendenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator28 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents WerkzeugToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MausToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator29 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MarkierenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AusschneidenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StiftToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PinselToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PipetteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FüllenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LinieToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RechteckToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RechteckMitVerlaufToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KreisToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KreisMitVerlaufToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LupeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextEinfügenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator30 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ZwischenablageToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Slot1ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Slot2ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Slot3ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Slot4ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Slot5ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    '___________________________________________________________________________________
    '-------------------------------------Membervariablen------------------------------
    '___________________________________________________________________________________

#Region "Membervariablen"

    ''' <summary>
    ''' Bitmap holds a GDI+ handle. When another image replaces it, the old instance has to be
    ''' disposed explicitly or the handle stays alive until finalization.
    ''' </summary>
    Public bild As Bitmap
    ''' <summary>
    ''' Graphics is IDisposable. A Graphics obtained from an image keeps drawing into that image, so
    ''' it must be replaced whenever the image is replaced.
    ''' </summary>
    Public grafik As System.Drawing.Graphics
    ''' <summary>
    ''' Size is a structure, so reading this field gives a copy, and it starts as 0 x 0.
    ''' </summary>
    Public bildsize As Size
    ''' <summary>
    ''' The picture at 100 percent while it is zoomed: each zoom step scales from it. Any other
    ''' bildupdate drops it, so a changed picture is scaled from then on.
    ''' </summary>
    Public zoomquelle As Bitmap
    ''' <summary>
    ''' Strings start as Nothing, not as an empty string. Use String.IsNullOrEmpty to test for "no
    ''' path".
    ''' </summary>
    Public dateipfad As String
    ''' <summary>
    ''' Booleans start as False until assigned.
    ''' </summary>
    Public bildoffen As Boolean
    Public fertiggeladen As Boolean
    ''' <summary>
    ''' Set when a picture changed while the histogram worker was busy; its end starts it again.
    ''' </summary>
    Private histogrammnachholen As Boolean

    ''' <summary>
    ''' Starts at 0 until assigned.
    ''' </summary>
    Public zoomvalue As Integer
    ''' <summary>
    ''' Starts at SmoothingMode.Default, whose numeric value is 0, until assigned.
    ''' </summary>
    Public grafikmodus As SmoothingMode

    ''' <summary>
    ''' Private, starts at 0.
    ''' </summary>
    Private bildbreite As Integer

    Private bildhoehe As Integer

    Public bildpfad As String
    ''' <summary>
    ''' Starts as Nothing until assigned.
    ''' </summary>
    Public bildgroesse As String

    Private speicherpfad As String
    Private fileExists As Boolean
    Public ebenenanzahl As Integer

    'Zeichen-Vars
    Public zeichn As Boolean
    Public zeichnakt As Boolean
    ''' <summary>
    ''' Starts at 0,0 until assigned.
    ''' </summary>
    Private startpunkt As Point

    ''' <summary>
    ''' At class level Dim declares a Private field, just like the Private fields around it. It is
    ''' visible only inside this class, including its other partial files.
    ''' </summary>
    Dim mauscolor As Color

    ''' <summary>
    ''' Private Integers that start at 0 until assigned.
    ''' </summary>
    Dim ro As Integer
    Dim bl As Integer
    Dim gr As Integer

    ''' <summary>
    ''' Separate from grafik. It is private, and like every field here it stays Nothing until
    ''' assigned.
    ''' </summary>
    Dim markgrafik As System.Drawing.Graphics
    Public mark As Boolean
    Public ausschn As Boolean

    ''' <summary>
    ''' These four Integers start at 0. With width 0 and height 0 they describe an empty area.
    ''' </summary>
    Dim ausschnX As Integer
    Dim ausschnY As Integer
    Dim ausschnWidth As Integer
    Dim ausschnHeight As Integer
    ''' <summary>
    ''' Pen holds a GDI+ handle. Dispose the previous pen before assigning a new one to avoid
    ''' leaking handles.
    ''' </summary>
    Public p As Pen

    ''' <summary>
    ''' GraphicsPath is IDisposable and starts as Nothing. Calls such as AddLine on it fail until an
    ''' instance is assigned.
    ''' </summary>
    Dim mousePath As GraphicsPath
    ''' <summary>
    ''' Icon is IDisposable and starts as Nothing.
    ''' </summary>
    Public pinseltextur As Icon
    Public pinselakt As Boolean
    ''' <summary>
    ''' A second private Pen, independent of p. The same disposal rule applies.
    ''' </summary>
    Dim pr As Pen

    ''' <summary>
    ''' Point and Size are structures that start at 0,0 and 0 x 0.
    ''' </summary>
    Private rechteckpos As Point
    Private rechteckgr As Size
    ''' <summary>
    ''' Rectangle is a structure that starts as Rectangle.Empty. Because this is a field and not a
    ''' property, members such as rechteck.Width can be assigned in place.
    ''' </summary>
    Private rechteck As Rectangle
    Public rechteckakt As Boolean
    Public rechteckgradient As Boolean
    ''' <summary>
    ''' Float coordinates, unlike the integer Rectangle above. It starts with all four values at 0.
    ''' </summary>
    Private kreis As RectangleF
    Public kreisakt As Boolean

    Public kreisgradient As Boolean
    Public fuellen As Boolean

    Public messen As Boolean

    Public txteinf As Boolean
    ''' <summary>
    ''' Starts as Nothing. Drawing methods that take a string, such as DrawString, reject Nothing.
    ''' </summary>
    Public txt As String
    ''' <summary>
    ''' Font is IDisposable and starts as Nothing. A fresh Font has to be assigned before it is used
    ''' for drawing text.
    ''' </summary>
    Public txtfont As System.Drawing.Font


    Public pipetteakt As Boolean

    Public linieakt As Boolean

    Public lupeakt As Boolean
    ''' <summary>
    ''' Starts at 0 until assigned.
    ''' </summary>
    Public lupefaktor As Integer

    ''' <summary>
    ''' Both Doubles start at 0.0, so von and bis are equal until assigned.
    ''' </summary>
    Private von As Double
    Private bis As Double
    ''' <summary>
    ''' The brackets are needed because Operator is a Visual Basic keyword. Without them this line
    ''' will not compile, so keep them if the field is renamed back or copied.
    ''' </summary>
    Private histoprocessing As New [Operator]
    Public logtext As String
    ''' <summary>
    ''' Starts at 0 until assigned.
    ''' </summary>
    Public histoquality As Integer


#End Region

    '___________________________________________________________________________________
    '-------------------------------------Pointer--------------------------------------
    '___________________________________________________________________________________

#Region "Pointer"
    ''' <summary>
    ''' These helper references are private and created with the form.
    ''' </summary>
    Private core As New class_core
    Private eventhandler As New class_eventhandler
    Private effekthandler As New class_effecthandler
    Private ebenenhandler As New class_ebenenhandler
    Private sprachhandler As New class_sprachhandler
    Private cursorhandler As New class_cursorhandler
    Private renderer As New MenuRenderer.RibbonMenuRenderer
    Private toolhandler As New class_werkzeughandler


#End Region

End Class
