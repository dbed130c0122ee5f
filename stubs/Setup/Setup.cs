// Stand-in for the setup of a new program version, which the update host offers, FrmDownload
// fetches and FrmMain starts when the program ends: it installs nothing, it appends the time it was
// started to $SETUP_LOG (default $HOME/setup.log).
using System;
using System.IO;

static class Setup
{
    static void Main()
    {
        string log = Environment.GetEnvironmentVariable("SETUP_LOG") ?? Path.Combine(Environment.GetEnvironmentVariable("HOME"), "setup.log");
        File.AppendAllText(log, "setup started " + DateTime.Now.ToString("s") + Environment.NewLine);
    }
}
