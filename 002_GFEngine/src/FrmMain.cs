using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace GFEngine;

[Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
public partial class FrmMain : System.Windows.Forms.Form
{
    private System.ComponentModel.IContainer components;
    [System.Runtime.CompilerServices.AccessedThroughProperty("SrvcCntrl")]
    private System.ServiceProcess.ServiceController serviceController;

    [System.Runtime.CompilerServices.AccessedThroughProperty("BWGameMode")]
    private System.ComponentModel.BackgroundWorker gameModeWorker;
    protected internal string AppPath;
    private System.Collections.ArrayList customServices;
    private System.Collections.ArrayList processesToClose;
    private System.Guid powerScheme;
    private readonly string dataDirectory;
    private readonly string customServicesFile;
    private readonly string reservedFile;
    private readonly string stoppedServicesFile;
    private readonly string closedProcessesFile;
    private readonly string restoreStateFile;
    private readonly string profileName;

    private delegate void ProgressCallback(ref int value);

    [System.Runtime.InteropServices.DllImport("kernel32.dll", EntryPoint = "SetProcessWorkingSetSize", CallingConvention = System.Runtime.InteropServices.CallingConvention.StdCall, CharSet = System.Runtime.InteropServices.CharSet.Auto, SetLastError = true)]
    private static extern bool SetProcessWorkingSetSize(nint process, int minimumWorkingSetSize, int maximumWorkingSetSize);
    [System.Runtime.InteropServices.DllImport("kernel32", EntryPoint = "TerminateProcess", ExactSpelling = true, CallingConvention = System.Runtime.InteropServices.CallingConvention.StdCall, CharSet = System.Runtime.InteropServices.CharSet.Ansi, SetLastError = true)]
    private static extern int TerminateProcess(nint process, uint exitCode);

    [System.Runtime.InteropServices.DllImport("shell32.dll", EntryPoint = "SHChangeNotify", CallingConvention = System.Runtime.InteropServices.CallingConvention.StdCall)]
    public static extern void SHChangeNotify(FrmMain.ShellChangeEvent wEventID, FrmMain.ShellChangeFlags uFlags, nint dwItem1, nint dwItem2);

    [System.Runtime.InteropServices.DllImport("PowrProf.dll", EntryPoint = "PowerSetActiveScheme", CallingConvention = System.Runtime.InteropServices.CallingConvention.StdCall)]
    private static extern long PowerSetActiveScheme(nint userRootPowerKey, ref System.Guid schemeGuid);
    [System.Diagnostics.DebuggerNonUserCode()]
    protected override void Dispose(bool disposing)
    {
        try
        {
            if (disposing && this.components != null)
            {
                this.components.Dispose();
            }
        }
        finally
        {
            base.Dispose(disposing);
        }
    }
    [System.Diagnostics.DebuggerStepThrough()]
    private void InitializeComponent()
    {
        this.SetServiceController(new System.ServiceProcess.ServiceController());
        this.SetBackgroundWorker(new System.ComponentModel.BackgroundWorker());
        this.SuspendLayout();
        this.GetBackgroundWorker().WorkerReportsProgress = true;
        this.GetBackgroundWorker().WorkerSupportsCancellation = true;
        this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None;
        this.ClientSize = new System.Drawing.Size(0, 0);
        this.ControlBox = false;
        this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None;
        this.Name = g.bb(1334723188);
        this.Opacity = 0.0D;
        this.ShowIcon = false;
        this.ShowInTaskbar = false;
        this.StartPosition = System.Windows.Forms.FormStartPosition.Manual;
        this.WindowState = System.Windows.Forms.FormWindowState.Minimized;
        this.ResumeLayout(false);
    }

    internal virtual System.ServiceProcess.ServiceController GetServiceController()
    {
        return this.serviceController;
    }
    /// <summary>
    /// Synchronized locks on this form, so swapping the service controller cannot interleave with
    /// another setter call on the same instance.
    /// </summary>
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
    internal virtual void SetServiceController(System.ServiceProcess.ServiceController value)
    {
        this.serviceController = value;
    }
    internal virtual System.ComponentModel.BackgroundWorker GetBackgroundWorker()
    {
        return this.gameModeWorker;
    }
    /// <summary>
    /// Swapping workers must detach handlers from the old instance first; otherwise a replaced
    /// worker could still run EnableGameMode or close the form when it finishes.
    /// </summary>
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
    internal virtual void SetBackgroundWorker(System.ComponentModel.BackgroundWorker value)
    {
        // Both handlers are built afresh here, yet removal still works: delegates to the same
        // instance method compare equal, so a previously attached worker is detached before the
        // new one is wired.
        var completedHandler = new System.ComponentModel.RunWorkerCompletedEventHandler(GameModeWorker_RunWorkerCompleted);
        var doWorkHandler = new System.ComponentModel.DoWorkEventHandler(GameModeWorker_DoWork);
        if (this.gameModeWorker != null)
        {
            this.gameModeWorker.RunWorkerCompleted -= completedHandler;
            this.gameModeWorker.DoWork -= doWorkHandler;
        }

        this.gameModeWorker = value;
        if (this.gameModeWorker != null)
        {
            this.gameModeWorker.RunWorkerCompleted += completedHandler;
            this.gameModeWorker.DoWork += doWorkHandler;
        }
    }
    /// <summary>
    /// The worker is started before the progress window is shown; if either throws, the form closes
    /// and no game is launched.
    /// </summary>
    private void FrmMain_Load(object sender, System.EventArgs e)
    {
        try
        {
            this.GetBackgroundWorker().RunWorkerAsync();
            MyProject.Forms.FrmProgress.Show();
        }
        catch (System.Exception)
        {
            this.Close();
        }
    }

    /// <summary>
    /// Runs on a thread-pool thread, so every progress update inside EnableGameMode goes through
    /// Invoke rather than touching controls directly.
    /// </summary>
    private void GameModeWorker_DoWork(object sender, System.ComponentModel.DoWorkEventArgs e)
    {
        EnableGameMode();
    }

    /// <summary>
    /// Runs after EnableGameMode finishes, even if it threw; the progress window is closed first so
    /// it never outlives the worker.
    /// </summary>
    private void GameModeWorker_RunWorkerCompleted(object sender, System.ComponentModel.RunWorkerCompletedEventArgs e)
    {
        MyProject.Forms.FrmProgress.Close();
        string historyFile;
        System.IO.StreamWriter writer;
        System.Diagnostics.Process game, launcher;
        string[] entries;
        System.IO.StreamReader reader;
        // Every failure below is swallowed, so the form always closes at the end whether or not
        // the game started or the history was written.
        try
        {
            // The same registry flag picks the launch path: when it is 1 the game is not started
            // here and its path is instead passed to the companion executable as its argument.
            if (Conversions.ToInteger(MyProject.Computer.Registry.GetValue(g.bb(1334723170), g.bb(1334723104), 0)) != 1)
            {
                game = new System.Diagnostics.Process();
                game.StartInfo.FileName = this.AppPath;
                game.StartInfo.UseShellExecute = true;
                game.StartInfo.WorkingDirectory = System.IO.Path.GetDirectoryName(this.AppPath);
                game.Start();
                // Close only releases this process handle; the started game keeps running.
                game.Close();
            }

            // A missing or failing companion executable must not stop the history update that
            // follows, so its errors are ignored separately.
            try
            {
                launcher = new System.Diagnostics.Process();
                launcher.StartInfo.FileName = System.Windows.Forms.Application.StartupPath + g.bb(1334723089);
                if (Conversions.ToInteger(MyProject.Computer.Registry.GetValue(g.bb(1334723170), g.bb(1334723104), 0)) == 1)
                {
                    launcher.StartInfo.Arguments = this.AppPath;
                }
                else
                {
                    launcher.StartInfo.Arguments = g.bb(1334723075);
                }

                launcher.StartInfo.UseShellExecute = true;
                launcher.StartInfo.CreateNoWindow = true;
                launcher.Start();
                launcher.Close();
            }
            catch (System.Exception)
            {
            }

            historyFile = MyProject.Computer.FileSystem.SpecialDirectories.MyDocuments + g.bb(1334722998);
            bool alreadyListed = false;
            // Entries are split on ';' and compared after trimming, case-sensitively; a path that
            // differs only in letter case is treated as new and appended again.
            if (System.IO.File.Exists(historyFile))
            {
                reader = new System.IO.StreamReader(historyFile, true);
                entries = reader.ReadToEnd().Split(';');
                reader.Close();
                foreach (string entry in entries)
                {
                    if (Operators.CompareString(entry.Trim(), this.AppPath, false) == 0)
                    {
                        alreadyListed = true;
                        break;
                    }
                }
            }

            if (!alreadyListed)
            {
                // Appends in the system default encoding; the reader above detects encoding from a
                // byte-order mark and otherwise falls back to UTF-8, so non-ASCII paths may not
                // match on later runs.
                writer = new System.IO.StreamWriter(historyFile, true, System.Text.Encoding.Default);
                writer.WriteLine(this.AppPath + g.bb(1334722948));
                writer.Close();
            }
        }
        catch (System.Exception)
        {
        }

        this.Close();
    }

    /// <summary>
    /// Order matters: old state files are removed, services are stopped and recorded, processes
    /// closed, then power, display and registry settings are changed, and only at the end is the
    /// volatile marker written. Anything that throws here before the marker propagates to the
    /// worker, leaving earlier changes in place.
    /// </summary>
    private void EnableGameMode()
    {
        if (!System.IO.Directory.Exists(this.dataDirectory))
        {
            System.IO.Directory.CreateDirectory(this.dataDirectory);
        }

        // Previous state files are written read-only, so the attribute must be reset before Delete
        // or it would fail with an access error.
        if (System.IO.File.Exists(this.stoppedServicesFile))
        {
            System.IO.File.SetAttributes(this.stoppedServicesFile, System.IO.FileAttributes.Normal);
            System.IO.File.Delete(this.stoppedServicesFile);
        }

        if (System.IO.File.Exists(this.closedProcessesFile))
        {
            System.IO.File.SetAttributes(this.closedProcessesFile, System.IO.FileAttributes.Normal);
            System.IO.File.Delete(this.closedProcessesFile);
        }

        if (System.IO.File.Exists(this.restoreStateFile))
        {
            System.IO.File.SetAttributes(this.restoreStateFile, System.IO.FileAttributes.Normal);
            System.IO.File.Delete(this.restoreStateFile);
        }

        // The list is rebuilt on every run so names from an earlier run never leak in.
        this.customServices.Clear();
        bool restoreNeeded = false;
        if (System.IO.File.Exists(this.customServicesFile))
        {
            var reader = new System.IO.StreamReader(this.customServicesFile, System.Text.Encoding.Default);
            // Names are lower-cased, so the file is matched case-insensitively; entries starting
            // with the skip prefix and blank entries are dropped.
            string[] names = reader.ReadToEnd().ToLower().Split(';');
            reader.Close();
            int last = names.Length - 1;
            for (int index = 0; index <= last; index++)
            {
                if (!names[index].Trim().StartsWith(g.bb(1334723086)) && !string.IsNullOrWhiteSpace(names[index]))
                {
                    this.customServices.Add(names[index].Trim());
                }
            }
        }

        // The int is boxed into the Invoke argument array and passed to SetProgress by reference;
        // the caller never reads it back.
        this.Invoke(new ProgressCallback(this.SetProgress), 60);
        // One line is written per service in call order, each being the name plus a stopped or
        // not-stopped suffix, so the restore side can tell which ones this run actually stopped.
        var writer = new System.IO.StreamWriter(this.stoppedServicesFile, false, System.Text.Encoding.Default);
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334724089), g.bb(1334724071)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334724053), g.bb(1334724032)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334724046), g.bb(1334724009)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334723990), g.bb(1334723973)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334723952), g.bb(1334723964)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334723945), g.bb(1334723927)));
        // Several services share one option key, so a single profile setting stops the whole
        // group.
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334723908), g.bb(1334723927)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334723890), g.bb(1334723927)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334723875), g.bb(1334723927)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334723860), g.bb(1334723927)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334723842), g.bb(1334723927)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334723824), g.bb(1334723838)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334723822), g.bb(1334723838)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334723802), g.bb(1334723784)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334723768), g.bb(1334723784)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334723750), g.bb(1334723784)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334723732), g.bb(1334723784)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334723714), g.bb(1334723699)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334723683), g.bb(1334723699)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334723672), g.bb(1334723699)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334723653), g.bb(1334723637)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334723616), g.bb(1334723637)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334723601), g.bb(1334723637)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334723615), g.bb(1334723593)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334724603), g.bb(1334723593)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334724590), g.bb(1334723593)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334724546), g.bb(1334724529)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334724515), g.bb(1334724529)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334724500), g.bb(1334724529)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334724483), g.bb(1334724467)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334724453), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334724419), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334724429), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334724411), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334724397), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334724374), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334724357), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334724337), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334724347), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334724326), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334724308), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334724291), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334724275), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334724256), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334724242), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334724254), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334724236), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334724218), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334724178), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334724163), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334724144), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334724131), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334724142), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334724124), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334724107), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334725112), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334725096), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334725082), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334725069), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334725025), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334725014), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334724994), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334724985), g.bb(1334724439)));
        // This service name is also requested earlier under a different option; if it was already
        // stopped then, this second call records it as not stopped.
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334723875), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334724970), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334724931), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334724912), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334724898), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334724883), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334724869), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334724852), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334724841), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334724819), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334724829), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334724813), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334724793), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334724782), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334724764), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334724747), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334724727), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334724709), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334724703), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334724685), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334724665), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334724636), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334724618), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334725626), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334725611), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334725595), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334725577), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334725558), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334725544), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334725528), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334725515), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334725500), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334725484), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334725464), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334725446), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334725429), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334725412), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334725422), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334725407), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334725385), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334725363), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334725372), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334725353), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334725334), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334725318), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334725300), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334725282), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334725267), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334725248), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334725263), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334725245), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334725231), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334725212), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334725195), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334725181), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334725163), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334725144), g.bb(1334724439)));
        writer.WriteLine(StopServiceIfEnabled(g.bb(1334725126), g.bb(1334724439)));
        // This service is stopped unconditionally only when the first option is on and its own
        // option is off, so it is not stopped twice.
        if (IsOptionEnabled(g.bb(1334726132)) && !this.IsOptionEnabled(g.bb(1334723973)))
        {
            writer.WriteLine(StopService(g.bb(1334723990)));
        }

        // Custom services ignore profile options and are always stopped if running.
        if (this.customServices.Count > 0)
        {
            int lastService = this.customServices.Count - 1;
            for (int index = 0; index <= lastService; index++)
            {
                writer.WriteLine(StopService(this.customServices[index].ToString()));
            }
        }

        writer.Close();
        // The record is made read-only after closing; the next run clears the attribute before
        // deleting it.
        System.IO.File.SetAttributes(this.stoppedServicesFile, System.IO.FileAttributes.ReadOnly);
        // Shell commands need the registry switch set and Windows Vista or later (major version
        // 6+).
        if (Conversions.ToInteger(MyProject.Computer.Registry.GetValue(g.bb(1334723170), g.bb(1334726123), 0)) == 1 && System.Environment.OSVersion.Version.Major >= 6)
        {
            try
            {
                this.Invoke(new ProgressCallback(this.SetProgress), 70);
                if (this.IsOptionEnabled(g.bb(1334723784)))
                {
                    // Shell is started hidden and not awaited, so these commands may still be
                    // running when later steps begin.
                    RunShellCommand(g.bb(1334726111), string.Empty);
                }

                if (this.IsOptionEnabled(g.bb(1334723637)))
                {
                    RunShellCommand(g.bb(1334725960), string.Empty);
                }

                if (this.IsOptionEnabled(g.bb(1334723593)))
                {
                    RunShellCommand(g.bb(1334725833), string.Empty);
                }

                if (this.IsOptionEnabled(g.bb(1334724467)))
                {
                    RunShellCommand(g.bb(1334725643), string.Empty);
                }

                if (this.IsOptionEnabled(g.bb(1334724439)))
                {
                    RunShellCommand(g.bb(1334726576), string.Empty);
                }
            }
            catch (System.Exception)
            {
            }
        }

        // The process record is only created when something is listed; otherwise no file exists
        // for this step.
        if (this.processesToClose.Count > 0)
        {
            this.Invoke(new ProgressCallback(this.SetProgress), 80);
            var processWriter = new System.IO.StreamWriter(this.closedProcessesFile, false, System.Text.Encoding.Default);
            int lastProcess = this.processesToClose.Count - 1;
            for (int index = 0; index <= lastProcess; index++)
            {
                processWriter.WriteLine(this.CloseProcess(this.processesToClose[index].ToString()));
            }

            processWriter.Close();
            System.IO.File.SetAttributes(this.closedProcessesFile, System.IO.FileAttributes.ReadOnly);
        }

        // The restore record is positional: exactly six lines, one per setting in fixed order,
        // with a placeholder when a step was skipped or failed. Adding or removing a step shifts
        // every later line for the reader.
        var restoreData = new System.Text.StringBuilder();
        if (this.IsOptionEnabled(g.bb(1334726236)) && System.Environment.OSVersion.Version.Major >= 6)
        {
            this.Invoke(new ProgressCallback(this.SetProgress), 85);
            try
            {
                var powerCfg = new System.Diagnostics.Process();
                powerCfg.StartInfo.FileName = System.Environment.SystemDirectory + g.bb(1334726220);
                powerCfg.StartInfo.Arguments = g.bb(1334726176);
                powerCfg.StartInfo.UseShellExecute = false;
                powerCfg.StartInfo.CreateNoWindow = true;
                powerCfg.StartInfo.RedirectStandardOutput = true;
                powerCfg.Start();
                // The current scheme is parsed from the tool's output: the first 19 characters are
                // dropped and text up to the next space is kept. If no space follows, Remove
                // throws and the catch records a placeholder.
                string output = powerCfg.StandardOutput.ReadToEnd().Remove(0, 19);
                int spaceIndex = output.IndexOf(' ', 0);
                string activeScheme = output.Remove(spaceIndex, output.Length - spaceIndex);
                // The active scheme is switched before the old one is recorded; if AppendLine
                // threw afterwards, the change would not be recorded.
                PowerSetActiveScheme(System.IntPtr.Zero, ref this.powerScheme);
                restoreData.AppendLine(activeScheme.Trim() + g.bb(1334722948));
                restoreNeeded = true;
                powerCfg.Close();
            }
            catch (System.Exception)
            {
                restoreData.AppendLine(g.bb(1334722948));
            }
        }
        else
        {
            restoreData.AppendLine(g.bb(1334722948));
        }

        if (Conversions.ToInteger(MyProject.Computer.Registry.GetValue(g.bb(1334723170), g.bb(1334726169), 0)) == 1)
        {
            this.Invoke(new ProgressCallback(this.SetProgress), 90);
            FrmMain.TrimWorkingSets();
        }

        // The version is built as "major" + separator + "minor" and parsed as a number, e.g. 6 and
        // 1 give 6.1, which passes the < 6.2 test. The parse uses the current culture, so the
        // separator must match its decimal mark.
        if (this.IsOptionEnabled(g.bb(1334726153)) && System.Windows.Forms.Screen.PrimaryScreen.BitsPerPixel == 32 && Conversions.ToDouble(Conversions.ToString(System.Environment.OSVersion.Version.Major) + g.bb(1334727156) + Conversions.ToString(System.Environment.OSVersion.Version.Minor)) < 6.2d)
        {
            this.Invoke(new ProgressCallback(this.SetProgress), 95);
            try
            {
                var helper = new System.Diagnostics.Process();
                helper.StartInfo.FileName = System.Windows.Forms.Application.StartupPath + g.bb(1334727164);
                helper.StartInfo.Arguments = g.bb(1334727149);
                helper.StartInfo.UseShellExecute = true;
                helper.StartInfo.CreateNoWindow = true;
                helper.StartInfo.WindowStyle = System.Diagnostics.ProcessWindowStyle.Minimized;
                helper.Start();
                // Waits a fixed 5 seconds for the helper rather than its exit; a slower helper may
                // still be working when later steps run.
                System.Threading.Thread.Sleep(5000);
                helper.Close();
                restoreData.AppendLine(g.bb(1334727126));
                restoreNeeded = true;
            }
            catch (System.Exception)
            {
                restoreData.AppendLine(g.bb(1334722948));
            }
        }
        else
        {
            restoreData.AppendLine(g.bb(1334722948));
        }

        if (this.IsOptionEnabled(g.bb(1334727104)))
        {
            // The old value is read with a fallback of 200000 when absent, so restore writes that
            // default back even if no value existed before.
            restoreData.AppendLine(Conversions.ToString(Conversions.ToInteger(MyProject.Computer.Registry.GetValue(g.bb(1334727093), g.bb(1334727043), 200000))) + g.bb(1334722948));
            MyProject.Computer.Registry.SetValue(g.bb(1334727093), g.bb(1334727043), 0, Microsoft.Win32.RegistryValueKind.DWord);
            restoreNeeded = true;
        }
        else
        {
            restoreData.AppendLine(g.bb(1334722948));
        }

        if (this.IsOptionEnabled(g.bb(1334727039)))
        {
            restoreData.AppendLine(Conversions.ToString(Conversions.ToInteger(MyProject.Computer.Registry.GetValue(g.bb(1334726997), g.bb(1334726921), 1))) + g.bb(1334722948));
            MyProject.Computer.Registry.SetValue(g.bb(1334726997), g.bb(1334726921), 0, Microsoft.Win32.RegistryValueKind.DWord);
            restoreNeeded = true;
        }
        else
        {
            restoreData.AppendLine(g.bb(1334722948));
        }

        if (this.IsOptionEnabled(g.bb(1334726881)))
        {
            restoreData.AppendLine(Conversions.ToString(Conversions.ToInteger(MyProject.Computer.Registry.GetValue(g.bb(1334727093), g.bb(1334726894), 400))) + g.bb(1334722948));
            // Written as a String even though the old value is read and recorded as an integer.
            MyProject.Computer.Registry.SetValue(g.bb(1334727093), g.bb(1334726894), "100", Microsoft.Win32.RegistryValueKind.String);
            restoreNeeded = true;
        }
        else
        {
            restoreData.AppendLine(g.bb(1334722948));
        }

        if (this.IsOptionEnabled(g.bb(1334726850)))
        {
            // Reads and sets the key's default (unnamed) value; string.Empty as the name selects
            // it.
            restoreData.AppendLine(Conversions.ToString(MyProject.Computer.Registry.GetValue(g.bb(1334726838), string.Empty, string.Empty)) + g.bb(1334722948));
            MyProject.Computer.Registry.SetValue(g.bb(1334726838), string.Empty, g.bb(1334726784), Microsoft.Win32.RegistryValueKind.String);
            restoreNeeded = true;
        }
        else
        {
            restoreData.AppendLine(g.bb(1334722948));
        }

        // If no setting changed, no restore file is written; IsGameMode then relies only on the
        // registry marker.
        if (restoreNeeded)
        {
            var restoreWriter = new System.IO.StreamWriter(this.restoreStateFile, false, System.Text.Encoding.Default);
            restoreWriter.Write(restoreData.ToString());
            restoreWriter.Close();
            System.IO.File.SetAttributes(this.restoreStateFile, System.IO.FileAttributes.ReadOnly);
        }

        // Tells the shell that associations changed so it refreshes cached state after the
        // registry edits.
        FrmMain.SHChangeNotify(FrmMain.ShellChangeEvent.SHCNE_ASSOCCHANGED, FrmMain.ShellChangeFlags.SHCNF_IDLIST, System.IntPtr.Zero, System.IntPtr.Zero);
        Microsoft.Win32.RegistryKey stateKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(g.bb(1334726796), true);
        // The marker key is volatile, so it disappears at logoff or reboot and a restart does not
        // report game mode still active. Only this second assignment's key is used; the first open
        // is overwritten.
        stateKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(g.bb(1334726744), Microsoft.Win32.RegistryKeyPermissionCheck.Default, Microsoft.Win32.RegistryOptions.Volatile);
        stateKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(g.bb(1334726744), true);
        stateKey.SetValue(g.bb(1334726703), 1, Microsoft.Win32.RegistryValueKind.DWord);
        stateKey.Close();
        this.Invoke(new ProgressCallback(this.SetProgress), 100);
        // Only when all three conditions hold: the alternate launch flag, a second flag, and a
        // version below 6.2.
        if (Conversions.ToInteger(MyProject.Computer.Registry.GetValue(g.bb(1334723170), g.bb(1334723104), 0)) == 1 && Conversions.ToInteger(MyProject.Computer.Registry.GetValue(g.bb(1334723170), g.bb(1334726684), 0)) == 1 && Conversions.ToDouble(Conversions.ToString(System.Environment.OSVersion.Version.Major) + g.bb(1334727156) + Conversions.ToString(System.Environment.OSVersion.Version.Minor)) < 6.2d)
        {
            foreach (System.Diagnostics.Process process in System.Diagnostics.Process.GetProcessesByName(g.bb(1334723017)))
            {
                FrmMain.TerminateProcess(process.Handle, 1U);
                // Busy-waits while pumping messages until the process is gone; a process that
                // never exits would block here indefinitely.
                while (!process.HasExited)
                {
                    System.Windows.Forms.Application.DoEvents();
                }
            }
        }
    }

    /// <summary>
    /// Returns the name with a stopped suffix only when the option is 1 and the service was
    /// running; any error, including an unknown service, is recorded as not stopped.
    /// </summary>
    private string StopServiceIfEnabled(string serviceName, string option)
    {
        try
        {
            this.GetServiceController().ServiceName = serviceName;
            if (this.IsOptionEnabled(option) && this.GetServiceController().Status == System.ServiceProcess.ServiceControllerStatus.Running)
            {
                // Stop is requested without waiting for the Stopped state.
                this.GetServiceController().Stop();
                return serviceName + g.bb(1334727665);
            }

            return serviceName + g.bb(1334727672);
        }
        catch (System.Exception)
        {
            return serviceName + g.bb(1334727672);
        }
    }
    private string StopService(string serviceName)
    {
        try
        {
            this.GetServiceController().ServiceName = serviceName;
            if (this.GetServiceController().Status == System.ServiceProcess.ServiceControllerStatus.Running)
            {
                this.GetServiceController().Stop();
                return serviceName + g.bb(1334727665);
            }

            return serviceName + g.bb(1334727672);
        }
        catch (System.Exception)
        {
            return serviceName + g.bb(1334727672);
        }
    }
    /// <summary>
    /// Acts on the first matching process only and returns its full path for the record. No match
    /// returns null, which WriteLine writes as an empty line; access errors (for example MainModule
    /// on a protected process) give an empty string.
    /// </summary>
    private string CloseProcess(string processName)
    {
        try
        {
            foreach (System.Diagnostics.Process process in System.Diagnostics.Process.GetProcessesByName(processName))
            {
                string fileName = process.MainModule.FileName;
                // Windowed processes get a close request that they may refuse; windowless ones are
                // killed outright.
                if (!string.IsNullOrWhiteSpace(process.MainWindowTitle))
                {
                    process.CloseMainWindow();
                }
                else
                {
                    process.Kill();
                }

                return fileName + g.bb(1334722948);
            }
        }
        catch (System.Exception)
        {
            return string.Empty;
        }

        return null;
    }
    /// <summary>
    /// Game mode counts as active if either the volatile marker is 1 or a restore file remains;
    /// read errors count as inactive.
    /// </summary>
    protected internal bool IsGameMode()
    {
        try
        {
            return Conversions.ToInteger(MyProject.Computer.Registry.GetValue(g.bb(1334727651), g.bb(1334726703), 0)) == 1 || System.IO.File.Exists(this.restoreStateFile);
        }
        catch (System.Exception)
        {
            return false;
        }
    }
    /// <summary>
    /// True when at least one profile option is 1; a profile with every option off has nothing to
    /// apply.
    /// </summary>
    protected internal bool IsProfileReady()
    {
        return this.IsOptionEnabled(g.bb(1334724071))
            || this.IsOptionEnabled(g.bb(1334724032))
            || this.IsOptionEnabled(g.bb(1334724009))
            || this.IsOptionEnabled(g.bb(1334723973))
            || this.IsOptionEnabled(g.bb(1334723964))
            || this.IsOptionEnabled(g.bb(1334726153))
            || this.IsOptionEnabled(g.bb(1334723927))
            || this.IsOptionEnabled(g.bb(1334723838))
            || this.IsOptionEnabled(g.bb(1334723784))
            || this.IsOptionEnabled(g.bb(1334723699))
            || this.IsOptionEnabled(g.bb(1334723637))
            || this.IsOptionEnabled(g.bb(1334723593))
            || this.IsOptionEnabled(g.bb(1334724439))
            || this.IsOptionEnabled(g.bb(1334724529))
            || this.IsOptionEnabled(g.bb(1334724467))
            || this.IsOptionEnabled(g.bb(1334727104))
            || this.IsOptionEnabled(g.bb(1334727039))
            || this.IsOptionEnabled(g.bb(1334726881))
            || this.IsOptionEnabled(g.bb(1334726132))
            || this.IsOptionEnabled(g.bb(1334726850))
            || this.IsOptionEnabled(g.bb(1334726236));
    }
    /// <summary>
    /// Options live under a per-profile key; missing values, missing keys or non-numeric data all
    /// count as disabled.
    /// </summary>
    private bool IsOptionEnabled(string option)
    {
        try
        {
            return Conversions.ToInteger(MyProject.Computer.Registry.GetValue(g.bb(1334727592) + this.profileName, option, 0)) == 1;
        }
        catch (System.Exception)
        {
            return false;
        }
    }
    private static void RunShellCommand(string name, string arguments)
    {
        // Hidden and fire-and-forget: the -1 timeout is ignored because wait is false.
        Interaction.Shell(g.bb(1334727504) + name + g.bb(1334723061) + arguments, AppWinStyle.Hide, false, -1);
    }
    private void SetProgress(ref int value)
    {
        MyProject.Forms.FrmProgress.PBProgress.Value = value;
    }
    /// <summary>
    /// Passing -1 for both sizes asks Windows to trim each process's working set. Processes that
    /// cannot be opened throw on Handle and are skipped.
    /// </summary>
    private static void TrimWorkingSets()
    {
        foreach (System.Diagnostics.Process process in System.Diagnostics.Process.GetProcesses())
        {
            try
            {
                FrmMain.SetProcessWorkingSetSize(process.Handle, -1, -1);
            }
            catch (System.Exception)
            {
            }
        }
    }
}
