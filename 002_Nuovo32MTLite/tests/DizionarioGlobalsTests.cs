/*
 * These tests check Dizionario.CaricaLabel and Globals.LogEvento through the static state in
 * Globals. Each language test sets Globals.Language, loads the texts, then reads entries of
 * Globals.StringaTesto. The log test runs in a fresh temporary directory, so the relative log path
 * resolves there.
 */
using System;
using System.IO;
using System.Text.RegularExpressions;
using Xunit;

namespace Nuovo32MTLite.Tests
{
    // One class, so the tests that share Globals' static state never run at the same time.
    // LogEvento's "32MTLite\EventLog.txt" needs MONO_IOMAP=all, as test.sh sets.
    public class DizionarioGlobalsTests
    {
        [Theory]
        [InlineData("ENG", "Connect", "Exit")]
        [InlineData("ITA", "Connetti", "Esci")]
        public void CaricaLabel_LoadsTheLanguageTexts(string language, string text13, string text152)
        {
            Globals.Language = language;
            Dizionario.CaricaLabel();
            Assert.Equal(text13, Globals.StringaTesto[13]);
            Assert.Equal(text152, Globals.StringaTesto[152]);
        }

        [Fact]
        public void CaricaLabel_SeveralCodesEndOnTheLastMatch()
        {
            // A code holding both ITA and ENG is expected to end with Language rewritten to ENG
            // and the English texts loaded.
            Globals.Language = "ITA-ENG";
            Dizionario.CaricaLabel();
            Assert.Equal("ENG", Globals.Language);
            Assert.Equal("Connect", Globals.StringaTesto[13]);
        }

        [Fact]
        public void CaricaLabel_CodeWithNoCaseLeavesTheTable()
        {
            Globals.Language = "ITA";
            Dizionario.CaricaLabel();
            // The ITA load must come first: an unknown code keeps Language as given and leaves the
            // Italian texts in the table.
            Globals.Language = "TED";
            Dizionario.CaricaLabel();
            Assert.Equal("TED", Globals.Language);
            Assert.Equal("Connetti", Globals.StringaTesto[13]);
        }

        [Fact]
        public void LogEvento_AppendsOneLinePerCallAndSetsTheFlag()
        {
            string oldDir = Environment.CurrentDirectory;
            string dir = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName;
            try
            {
                Environment.CurrentDirectory = dir;
                Globals.fg_LogEvento = false;
                // Before the 32MTLite folder exists the write throws, and the flag stays false, so
                // it is set only after a successful append.
                Assert.Throws<DirectoryNotFoundException>(() => Globals.LogEvento("none"));
                Assert.False(Globals.fg_LogEvento);

                Directory.CreateDirectory(Path.Combine(dir, "32MTLite"));
                string first = Globals.LogEvento("Avvio");
                string second = Globals.LogEvento("Stop");
                Assert.True(Globals.fg_LogEvento);
                Assert.Matches(new Regex(@"^\[\d\d/\d\d/\d\d \d\d:\d\d:\d\d\] Avvio" + Environment.NewLine + "$"), first);
                // The file holds both returned strings in call order, so each call appends exactly
                // the line it returns.
                Assert.Equal(first + second, File.ReadAllText(Path.Combine(dir, "32MTLite", "EventLog.txt")));
            }
            finally
            {
                // The old directory is restored before the delete, so later tests do not run
                // inside a removed folder.
                Environment.CurrentDirectory = oldDir;
                Directory.Delete(dir, true);
            }
        }
    }
}
