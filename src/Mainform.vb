' Holds the designer-managed part of the Mainform window: the Krypton panels, header groups,
' buttons and link labels, a set of PictureBox fields, the project open and save dialogs, and a
' PowerPacks rectangle shape. Dispose releases the components container before handing off to the
' base form. Because each control field is WithEvents, any handler in the class that names one in
' a Handles clause is attached and detached automatically whenever that field is assigned. The
' only field not managed by the designer is the public currentFrame, a slot shared across the
' class.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Mainform

    'La substitution de la méthode Dispose du formulaire permet de nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' AndAlso stops the call when disposing is False, which is the finalizer path where other
        ' managed objects must not be touched. It also stops it when no container was ever
        ' created, because components stays Nothing in that case.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' This runs on both paths and after the container is released. The base Form then disposes
        ' its child controls and its window handle, so leaving this call out would leak them.
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents KryptonPanel As ComponentFactory.Krypton.Toolkit.KryptonPanel
    ''' <summary>
    ''' KryptonManager is a component that applies a global palette to the Krypton controls, not a
    ''' visible control, so it takes no place in the layout.
    ''' </summary>
    Friend WithEvents KryptonManager As ComponentFactory.Krypton.Toolkit.KryptonManager
    ''' <summary>
    ''' The boxes frame_1 to frame_97 are declared in no numeric order. The order of field
    ''' declarations has no effect on layout, z-order or event wiring; those come from where each
    ''' control is created and added.
    ''' </summary>
    Friend WithEvents frame_96 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Each of these is WithEvents, so setting one of these fields to a new PictureBox moves any
    ''' Handles-based event handlers to that new instance.
    ''' </summary>
    Friend WithEvents frame_71 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_84 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_47 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_97 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_59 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_85 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_72 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_95 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_83 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_23 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_90 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_60 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_78 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_35 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_94 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_70 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_82 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_11 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_89 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_58 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_93 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_48 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_76 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_65 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_92 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_24 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_81 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_53 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_88 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_36 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_80 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_69 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_91 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_46 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_75 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_57 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_87 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_12 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_79 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_64 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_86 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_34 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_74 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_68 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_73 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_22 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_52 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_41 As System.Windows.Forms.PictureBox
    Friend WithEvents KryptonLinkLabel2 As ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
    Friend WithEvents KryptonLinkLabel1 As ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
    Friend WithEvents KryptonHeaderGroup1 As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents KryptonPanel1 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents btnabrirproj As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnsalvarproj As ComponentFactory.Krypton.Toolkit.KryptonButton
    ''' <summary>
    ''' These dialogs are never placed on the form. FileName holds a usable path only after
    ''' ShowDialog returns DialogResult.OK.
    ''' </summary>
    Friend WithEvents diagSalvarProj As System.Windows.Forms.SaveFileDialog
    Friend WithEvents diagAbiriProj As System.Windows.Forms.OpenFileDialog
    Friend WithEvents KryptonHeaderGroup2 As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents KryptonPanel2 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    ''' <summary>
    ''' PowerPacks shapes are drawn only when a ShapeContainer is their parent. The container covers
    ''' its parent control and paints the shapes on that surface.
    ''' </summary>
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    ''' <summary>
    ''' A RectangleShape is a drawn outline, not a child window. Moving or resizing it only repaints
    ''' the ShapeContainer.
    ''' </summary>
    Friend WithEvents rectDeSeleccao As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents KryptonButton3 As ComponentFactory.Krypton.Toolkit.KryptonButton

    ''' <summary>
    ''' Declared As Object, so it can hold any value and starts as Nothing. Code that reads it must
    ''' cast it and check its type, or rely on late binding, and must handle the Nothing case.
    ''' </summary>
    Public currentFrame As Object
End Class
