Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents GeneralButtonSpec As _
        ComponentFactory.Krypton.Toolkit.ButtonSpecAny

    Friend WithEvents ButtonPanel As _
        System.Windows.Forms.FlowLayoutPanel

    Friend WithEvents TopHeaderGroup As _
        ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup

    Friend WithEvents FileListView As _
        System.Windows.Forms.ListView

    Friend WithEvents OpenHeaderSpec As _
        ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup

    Friend WithEvents SaveHeaderSpec As _
        ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup

    Friend WithEvents ExitHeaderSpec As _
        ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup

    Friend WithEvents SettingsHeaderSpec As _
        ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup

    Friend WithEvents HelpHeaderSpec As _
        ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup

    Friend WithEvents TrayContextMenu As _
        System.Windows.Forms.ContextMenuStrip

    Friend WithEvents FileMenuItem As _
        System.Windows.Forms.ToolStripMenuItem

    Friend WithEvents OpenMenuItem As _
        System.Windows.Forms.ToolStripMenuItem

    Friend WithEvents FileSeparator As _
        System.Windows.Forms.ToolStripSeparator

    Friend WithEvents SaveMenuItem As _
        System.Windows.Forms.ToolStripMenuItem

    Friend WithEvents ToolHeaderSpec As _
        ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup

    Friend WithEvents ViewHeaderSpec As _
        ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup

    Friend WithEvents ExportMenuItem As _
        System.Windows.Forms.ToolStripMenuItem

    Friend WithEvents StartButton As _
        ComponentFactory.Krypton.Toolkit.KryptonButton

    Friend WithEvents StatusHeaderGroup As _
        ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup

    Friend WithEvents ScanHeaderSpec As _
        ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup

    Friend WithEvents PlayButton As _
        ComponentFactory.Krypton.Toolkit.KryptonButton

    Friend WithEvents PauseButton As _
        ComponentFactory.Krypton.Toolkit.KryptonButton

    Friend WithEvents StopButton As _
        ComponentFactory.Krypton.Toolkit.KryptonButton

    Friend WithEvents ResetButton As _
        ComponentFactory.Krypton.Toolkit.KryptonButton

    Friend WithEvents ConfirmButton As _
        ComponentFactory.Krypton.Toolkit.KryptonButton

    Friend WithEvents CancelButton As _
        ComponentFactory.Krypton.Toolkit.KryptonButton

    Friend WithEvents NextButton As _
        ComponentFactory.Krypton.Toolkit.KryptonButton

    Friend WithEvents BackButton As _
        ComponentFactory.Krypton.Toolkit.KryptonButton

    Friend WithEvents RecentMenuItem As _
        System.Windows.Forms.ToolStripMenuItem

    Friend WithEvents ClearMenuItem As _
        System.Windows.Forms.ToolStripMenuItem

    Friend WithEvents RefreshMenuItem As _
        System.Windows.Forms.ToolStripMenuItem

    Friend WithEvents ImportMenuItem As _
        System.Windows.Forms.ToolStripMenuItem

    Friend WithEvents ExportAllMenuItem As _
        System.Windows.Forms.ToolStripMenuItem

    Friend WithEvents SortMenuItem As _
        System.Windows.Forms.ToolStripMenuItem

    Friend WithEvents FilterMenuItem As _
        System.Windows.Forms.ToolStripMenuItem

    Friend WithEvents ViewSeparator As _
        System.Windows.Forms.ToolStripSeparator

    Friend WithEvents HelpMenuItem As _
        System.Windows.Forms.ToolStripMenuItem

    Friend WithEvents ExitSpec As _
        ComponentFactory.Krypton.Toolkit.ButtonSpecAny

    Friend WithEvents AboutMenuItem As _
        System.Windows.Forms.ToolStripMenuItem

    Friend WithEvents ToolsSeparator As _
        System.Windows.Forms.ToolStripSeparator

    Friend WithEvents OptionsMenuItem As _
        System.Windows.Forms.ToolStripMenuItem

    Friend WithEvents UpdateMenuItem As _
        System.Windows.Forms.ToolStripMenuItem

    Friend WithEvents CheckMenuItem As _
        System.Windows.Forms.ToolStripMenuItem

    Friend WithEvents LogMenuItem As _
        System.Windows.Forms.ToolStripMenuItem

    Friend WithEvents ListContextMenu As _
        System.Windows.Forms.ContextMenuStrip

    Friend WithEvents DeleteMenuItem As _
        System.Windows.Forms.ToolStripMenuItem

    Friend WithEvents CopyMenuItem As _
        System.Windows.Forms.ToolStripMenuItem

    Friend WithEvents FileOpenDialog As _
        System.Windows.Forms.OpenFileDialog
End Class
