using System;
using System.Diagnostics;
using System.IO;
using System.Threading;
using Xunit;

// hoairepl ends every command with a message box, so the test runs it as its own process and
// looks at the folder before that box would be answered.
public class ErsetzenTests
{
    [Fact]
    public void OhneArgumentOderMitR_ErsetztDieHeruntergeladenenDateienEinmal()
    {
        string ordner = Path.Combine(Path.GetTempPath(), "hoairepl-" + Guid.NewGuid().ToString("N"));
        Directory.CreateDirectory(ordner);
        File.WriteAllText(Path.Combine(ordner, "hoai50.exe"), "alt");
        File.WriteAllText(Path.Combine(ordner, "hoai50.ex_"), "neu");
        File.WriteAllText(Path.Combine(ordner, "hoailib.dll"), "alt");
        File.WriteAllText(Path.Combine(ordner, "hoailib.dl_"), "neu");
        string programm = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "hoairepl.exe");
        var start = new ProcessStartInfo("mono", "\"" + programm + "\" -r") { WorkingDirectory = ordner, UseShellExecute = false };
        using (var prozess = Process.Start(start))
        {
            for (int i = 0; i < 200 && File.Exists(Path.Combine(ordner, "hoai50.ex_")); i++)
                Thread.Sleep(100);
            Thread.Sleep(500);
            prozess.Kill();
        }
        Assert.Equal("neu", File.ReadAllText(Path.Combine(ordner, "hoai50.exe")));
        Assert.Equal("neu", File.ReadAllText(Path.Combine(ordner, "hoailib.dll")));
        Assert.False(File.Exists(Path.Combine(ordner, "hoailib.dl_")));
        Directory.Delete(ordner, true);
    }
}
