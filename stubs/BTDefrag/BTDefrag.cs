// Stand-in for Tools\BTDefrag.exe, the outside defragmenter that the Games dialog runs. No
// defragmenter runs here: `defrag "<folder>"` goes through the folder's files, prints a
// "Defragmenting <file>" line for each, and ends.
using System;
using System.IO;

internal static class BTDefrag
{
    private static int Main(string[] args)
    {
        string folder = args.Length > 1 && args[0] == "defrag" ? args[1] : args.Length > 0 ? args[0] : null;
        if (folder == null || !Directory.Exists(folder))
        {
            Console.Error.WriteLine("usage: BTDefrag defrag \"<folder>\"");
            return 1;
        }

        foreach (string file in Directory.GetFiles(folder, "*", SearchOption.AllDirectories))
        {
            Console.WriteLine("Defragmenting " + file);
        }

        Console.WriteLine("Done.");
        return 0;
    }
}
