Imports System.Drawing.Drawing2D

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class form_mainform
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These menu entries are declared WithEvents, so methods of this form can bind to their events
    ''' through Handles clauses. Each one stays Nothing until it is assigned.
    ''' </summary>
    Friend WithEvents ToolStripSeparator31 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents EdgeDetectToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HorizontalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VerticalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator32 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' The sidebar is typed as the program's own usc_sidebar control, so its events can also be
    ''' handled through Handles clauses on this form.
    ''' </summary>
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
    ''' Being Public, the picture can be read or replaced by code outside this form. It is Nothing
    ''' until something assigns it.
    ''' </summary>
    Public bild As Bitmap
    Public grafik As System.Drawing.Graphics
    Public bildsize As Size
    ''' <summary>
    ''' The picture at 100 percent while it is zoomed: each zoom step scales from it. Any other
    ''' bildupdate drops it, so a changed picture is scaled from then on.
    ''' </summary>
    Public zoomquelle As Bitmap
    ''' <summary>
    ''' dateipfad, bildpfad and speicherpfad are separate String fields, so setting one leaves the
    ''' others unchanged. Each starts as Nothing.
    ''' </summary>
    Public dateipfad As String
    ''' <summary>
    ''' Like every Boolean field declared here, bildoffen and fertiggeladen start as False when the
    ''' form is created, because Visual Basic fields begin at their type's default value.
    ''' </summary>
    Public bildoffen As Boolean
    Public fertiggeladen As Boolean
    ''' <summary>
    ''' Set when a picture changed while the histogram worker was busy; its end starts it again.
    ''' </summary>
    Private histogrammnachholen As Boolean

    ''' <summary>
    ''' As an Integer field, it starts at 0 until code sets it.
    ''' </summary>
    Public zoomvalue As Integer
    ''' <summary>
    ''' Holds a SmoothingMode from System.Drawing.Drawing2D, the namespace imported at the top. This
    ''' is the kind of value a Graphics object takes for its SmoothingMode property.
    ''' </summary>
    Public grafikmodus As SmoothingMode

    Private bildbreite As Integer

    Private bildhoehe As Integer

    Public bildpfad As String
    Public bildgroesse As String

    Private speicherpfad As String
    Private fileExists As Boolean
    Public ebenenanzahl As Integer

    'Zeichen-Vars
    Public zeichn As Boolean
    Public zeichnakt As Boolean
    Private startpunkt As Point

    ''' <summary>
    ''' Fields declared with Dim at class level are Private to this form, just like those marked
    ''' Private.
    ''' </summary>
    Dim mauscolor As Color

    Dim ro As Integer
    Dim bl As Integer
    Dim gr As Integer

    ''' <summary>
    ''' A second Graphics field kept apart from grafik, so the two can refer to different drawing
    ''' surfaces.
    ''' </summary>
    Dim markgrafik As System.Drawing.Graphics
    Public mark As Boolean
    Public ausschn As Boolean

    Dim ausschnX As Integer
    Dim ausschnY As Integer
    Dim ausschnWidth As Integer
    Dim ausschnHeight As Integer
    Public p As Pen

    ''' <summary>
    ''' GraphicsPath also comes from the imported Drawing2D namespace. The field starts as Nothing.
    ''' </summary>
    Dim mousePath As GraphicsPath
    Public pinseltextur As Icon
    Public pinselakt As Boolean
    Dim pr As Pen

    ''' <summary>
    ''' Position and size are kept as a Point and a Size beside a Rectangle, and a Rectangle can be
    ''' built from exactly such a pair.
    ''' </summary>
    Private rechteckpos As Point
    Private rechteckgr As Size
    Private rechteck As Rectangle
    Public rechteckakt As Boolean
    Public rechteckgradient As Boolean
    ''' <summary>
    ''' Uses RectangleF, so its bounds can hold fractional coordinates, unlike the Integer-based
    ''' Rectangle above.
    ''' </summary>
    Private kreis As RectangleF
    Public kreisakt As Boolean

    Public kreisgradient As Boolean
    Public fuellen As Boolean

    Public messen As Boolean

    Public txteinf As Boolean
    Public txt As String
    Public txtfont As System.Drawing.Font


    Public pipetteakt As Boolean

    Public linieakt As Boolean

    Public lupeakt As Boolean
    Public lupefaktor As Integer

    ''' <summary>
    ''' Declared as Double, so fractional values are kept. Both start at 0.
    ''' </summary>
    Private von As Double
    Private bis As Double
    ''' <summary>
    ''' The brackets escape the name Operator, which is a Visual Basic keyword. As New creates one
    ''' instance along with each form.
    ''' </summary>
    Private histoprocessing As New [Operator]
    Public logtext As String
    Public histoquality As Integer


#End Region

    '___________________________________________________________________________________
    '-------------------------------------Pointer--------------------------------------
    '___________________________________________________________________________________

#Region "Pointer"
    ''' <summary>
    ''' Each helper is created with As New when the form is constructed, so every form instance owns
    ''' its own set, and these fields are never left unassigned by default.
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
