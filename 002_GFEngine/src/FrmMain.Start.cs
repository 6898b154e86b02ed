using System.IO;

namespace GFEngine;

/// <summary>Starts GFEngine: <c>GFEngine.exe &lt;game path&gt;</c> turns game mode on and starts the game.</summary>
internal static class Program
{
    [System.STAThread]
    private static void Main(string[] args)
    {
        System.Windows.Forms.Application.EnableVisualStyles();
        System.Windows.Forms.Application.Run(new FrmMain { AppPath = args.Length > 0 ? args[0] : string.Empty });
    }
}

public partial class FrmMain
{
    public enum ShellChangeEvent : uint
    {
        SHCNE_ASSOCCHANGED = 0x08000000
    }

    public enum ShellChangeFlags : uint
    {
        SHCNF_IDLIST = 0
    }

    public FrmMain()
    {
        this.InitializeComponent();
        this.Load += this.FrmMain_Load;
        this.dataDirectory = Path.Combine(MyProject.Computer.FileSystem.SpecialDirectories.MyDocuments, "GFEngine");
        this.customServicesFile = Path.Combine(this.dataDirectory, "CustomServices.txt");
        this.reservedFile = Path.Combine(this.dataDirectory, "Reserved.txt");
        this.stoppedServicesFile = Path.Combine(this.dataDirectory, "StoppedServices.txt");
        this.closedProcessesFile = Path.Combine(this.dataDirectory, "ClosedProcesses.txt");
        this.restoreStateFile = Path.Combine(this.dataDirectory, "RestoreState.txt");
        this.profileName = @"\Default";
        // The high-performance power scheme that game mode switches to.
        this.powerScheme = new System.Guid("8c5e7fda-e8bf-4a96-9a85-a6e23a8c635c");
        this.customServices = new System.Collections.ArrayList();
        this.processesToClose = new System.Collections.ArrayList();
        // The processes to close are listed in the reserved file, ';'-separated like the custom
        // services.
        if (File.Exists(this.reservedFile))
        {
            foreach (string name in File.ReadAllText(this.reservedFile, System.Text.Encoding.Default).Split(';'))
            {
                if (!string.IsNullOrWhiteSpace(name))
                {
                    this.processesToClose.Add(name.Trim());
                }
            }
        }
    }
}

/// <summary>
/// Stand-in for GFEngine's hidden-string table. The strings stay hidden: for every id alike this
/// returns a placeholder built from the id alone, a registry key path under
/// HKEY_CURRENT_USER\Software\GFEngine\ that ends in the id. It decodes nothing.
/// </summary>
internal static class g
{
    internal static string bb(int id) => @"HKEY_CURRENT_USER\Software\GFEngine\" + id;
}

/// <summary>VB's My accessors: My.Computer, and My.Forms.FrmProgress for the progress window.</summary>
internal static class MyProject
{
    internal static Microsoft.VisualBasic.Devices.Computer Computer { get; } = new();

    internal static MyForms Forms { get; } = new();

    internal sealed class MyForms
    {
        private SyroDex.FrmProgress progress;

        /// <summary>The progress window's default instance, made anew once it has been closed.</summary>
        internal SyroDex.FrmProgress FrmProgress
        {
            get
            {
                if (this.progress == null || this.progress.IsDisposed)
                {
                    this.progress = new SyroDex.FrmProgress();
                }

                return this.progress;
            }
        }
    }
}
