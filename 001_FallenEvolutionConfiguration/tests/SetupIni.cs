using System;
using System.IO;
using System.Windows.Forms;
using Xunit;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace Fallen_Evolution_Configuration.Tests
{
    /// <summary>
    /// Gives each test its own config/setup.ini in the folder that the tool reads, the folder of
    /// the running executable (here the test host's), and removes it afterwards.
    /// </summary>
    public abstract class SetupIni : IDisposable
    {
        protected static readonly string IniPath = Application.StartupPath + "/config/setup.ini";

        protected const string Lines =
            "; the test's own setup.ini\n" +
            "[CONNECTION]\nHost=play.example\nPort=9000\n" +
            "[CONFIGURATION]\nFullscreen=off\nPageflipping=on\n" +
            "[LANGUAGE]\nLanguage=2\nKeyboard=1\n" +
            "[CHAT]\nFilter=on\nFilterAll=on\n\n" +
            "[OTHER]\nKeep=this\n";

        protected SetupIni()
        {
            Directory.CreateDirectory(Path.GetDirectoryName(IniPath));
            File.WriteAllText(IniPath, Lines);
        }

        public void Dispose()
        {
            Directory.Delete(Path.GetDirectoryName(IniPath), true);
        }
    }
}
