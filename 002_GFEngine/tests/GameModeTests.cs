using System;
using System.IO;
using System.Linq;
using System.Reflection;
using Microsoft.Win32;
using Xunit;

namespace GFEngine.Tests;

public class GameModeTests
{
    private static string Hidden(int id) => @"HKEY_CURRENT_USER\Software\GFEngine\" + id;

    private static object Call(object target, string name, params object[] args)
    {
        try
        {
            return target.GetType().GetMethod(name, BindingFlags.Instance | BindingFlags.NonPublic | BindingFlags.Public).Invoke(target, args);
        }
        catch (TargetInvocationException ex)
        {
            throw ex.InnerException;
        }
    }

    private static string Data(FrmMain form, string name) => (string)typeof(FrmMain).GetField(name, BindingFlags.Instance | BindingFlags.NonPublic).GetValue(form);

    private static void Option(int id, int value) => Registry.SetValue(Hidden(1334727592) + @"\Default", Hidden(id), value);

    [Fact]
    public void GameModeRecordsServicesProcessesSettingsAndItsMarker()
    {
        using var form = new FrmMain();
        Directory.CreateDirectory(Data(form, "dataDirectory"));
        File.WriteAllText(Data(form, "customServicesFile"), "Alpha; ;Beta");
        Option(1334727104, 1);
        _ = form.Handle;

        Call(form, "EnableGameMode");

        string notStopped = Hidden(1334727672);
        string[] stopped = File.ReadAllLines(Data(form, "stoppedServicesFile"));
        Assert.All(stopped, line => Assert.EndsWith(notStopped, line));
        Assert.Equal(new[] { "alpha" + notStopped, "beta" + notStopped }, stopped.Skip(stopped.Length - 2));
        Assert.True(File.GetAttributes(Data(form, "stoppedServicesFile")).HasFlag(FileAttributes.ReadOnly));
        string separator = Hidden(1334722948);
        Assert.Equal(new[] { separator, separator, "200000" + separator, separator, separator, separator }, File.ReadAllLines(Data(form, "restoreStateFile")));
        Assert.Equal(0, Registry.GetValue(Hidden(1334727093), Hidden(1334727043), null));
        using (var marker = Registry.CurrentUser.OpenSubKey(Hidden(1334726744)))
        {
            Assert.Equal(1, marker.GetValue(Hidden(1334726703)));
        }

        Assert.Equal(100, MyProject.Forms.FrmProgress.PBProgress.Value);
        Assert.True((bool)Call(form, "IsGameMode"));
    }

    [Fact]
    public void AnOptionIsOnOnlyAtExactly1()
    {
        using var form = new FrmMain();
        Option(1334726236, 2);
        Assert.False((bool)Call(form, "IsOptionEnabled", Hidden(1334726236)));
        Option(1334726236, 1);
        Assert.True((bool)Call(form, "IsOptionEnabled", Hidden(1334726236)));
        Assert.True((bool)Call(form, "IsProfileReady"));
    }

    [Fact]
    public void GameStartsAndItsPathIsAddedToTheHistoryOnce()
    {
        string home = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments);
        Directory.CreateDirectory(home + "HKEY_CURRENT_USER/Software/GFEngine");
        string started = Path.Combine(Path.GetTempPath(), "gfengine-started");
        File.Delete(started);
        string game = Path.Combine(Path.GetTempPath(), "gfengine-game.sh");
        File.WriteAllText(game, "#!/bin/sh\ntouch " + started + "\n");
        Mono.Unix.Native.Syscall.chmod(game, Mono.Unix.Native.FilePermissions.ACCESSPERMS);

        string history = home + @"HKEY_CURRENT_USER\Software\GFEngine\1334722998";
        File.Delete(history);
        using (var form = new FrmMain { AppPath = game })
        {
            Call(form, "GameModeWorker_RunWorkerCompleted", null, null);
        }

        Assert.Equal(new[] { game + Hidden(1334722948) }, File.ReadAllLines(history));
        // An entry already listed, ';'-separated, is not added again.
        File.WriteAllText(history, "other;" + game + ";");
        using (var form = new FrmMain { AppPath = game })
        {
            Call(form, "GameModeWorker_RunWorkerCompleted", null, null);
        }

        Assert.Equal("other;" + game + ";", File.ReadAllText(history));
        for (int wait = 0; wait < 50 && !File.Exists(started); wait++)
        {
            System.Threading.Thread.Sleep(100);
        }

        Assert.True(File.Exists(started));
    }
}
