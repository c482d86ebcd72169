/*
 * Tests Starter.Main's version check by building a throwaway install folder for each test, writing
 * version files and small shell scripts named TPop.exe into it, then calling Cut and Check_File by
 * reflection or running the whole Starter executable under mono. Each script appends its own label
 * to one marker file, so a test learns which copy was started by reading that file. The
 * constructor builds the tree and switches the working directory, and Dispose restores the
 * directory and deletes the tree.
 */
using System;
using System.Diagnostics;
using System.IO;
using System.Reflection;
using System.Threading;
using Xunit;

namespace Starter.Tests
{
    // Tests of 002_Starter's Main through its own code. Main is internal and Check_File private,
    // so both are reached by reflection. Check_File reads ver.dat from the working directory and
    // starts TPop.exe by a path with backslashes, so these run under Mono with MONO_IOMAP=all.
    // All tests are in this one class, so xunit runs them one after another (they change the
    // working directory).
    public class MainTests : IDisposable
    {
        static readonly Type MainType = Assembly.Load("Starter").GetType("Starter.Main", true);

        readonly string root;       // the install folder: ver.dat and the local TPop.exe
        readonly string target;     // stands for LocalApplicationData\IDSS\Pulsar\
        readonly string oldDir;

        public MainTests()
        {
            // A fresh GUID in "N" form gives each test its own folder, so files from one test
            // cannot affect another.
            root = Path.Combine(Path.GetTempPath(), "starter-test-" + Guid.NewGuid().ToString("N"));
            target = Path.Combine(root, "data", "IDSS", "Pulsar");
            Directory.CreateDirectory(target);
            oldDir = Environment.CurrentDirectory;
            Environment.CurrentDirectory = root;
        }

        public void Dispose()
        {
            Environment.CurrentDirectory = oldDir;
            // An IOException, such as one from a script still writing the marker, is swallowed so
            // that cleanup alone does not fail a test.
            try { Directory.Delete(root, true); } catch (IOException) { }
        }

        static string Cut(ref string chunk, string key)
        {
            // Invoke writes a ref parameter's new value back into the args array, so the shortened
            // chunk is read from args[0] after the call.
            object[] args = { chunk, key };
            var result = (string)MainType.GetMethod("Cut", BindingFlags.Public | BindingFlags.Static).Invoke(null, args);
            chunk = (string)args[0];
            return result;
        }

        bool Check_File()
        {
            var m = MainType.GetMethod("Check_File", BindingFlags.NonPublic | BindingFlags.Static);
            // The folder gets a trailing backslash in Windows form, and null is passed as the
            // instance because the method is static.
            return (bool)m.Invoke(null, new object[] { target + @"\" });
        }

        string Marker => Path.Combine(root, "marker");

        // A stand-in TPop.exe: a script that writes which copy ran into the marker file.
        void DummyTPop(string folder, string name)
        {
            Directory.CreateDirectory(folder);
            string exe = Path.Combine(folder, "TPop.exe");
            // The script appends with >>, so if two copies ran the marker would hold two lines and
            // the Equal checks would fail. The single quotes keep a temp path with spaces whole.
            File.WriteAllText(exe, "#!/bin/sh\necho " + name + " >> '" + Marker + "'\n");
            // Waiting for chmod makes the script executable before any test can start it.
            Process.Start("chmod", "+x '" + exe + "'").WaitForExit();
        }

        void Version(string file, string text)
        {
            Directory.CreateDirectory(Path.GetDirectoryName(file));
            File.WriteAllText(file, text);
        }

        // Nothing started: Check_File starts a copy before it returns, so a short wait does.
        bool NoMarker()
        {
            Thread.Sleep(500);
            return !File.Exists(Marker);
        }

        string WaitForMarker()
        {
            // Polls every 100 ms for up to 100 rounds, about ten seconds. It then waits 200 ms
            // more so the echo has finished writing. A null result means no copy started.
            for (int i = 0; i < 100 && !File.Exists(Marker); i++) Thread.Sleep(100);
            Thread.Sleep(200);
            return File.Exists(Marker) ? File.ReadAllText(Marker).Trim() : null;
        }

        void Setup(string local, string v1, string v2)
        {
            // A null argument leaves that version file out. All three TPop scripts are always
            // written, so only the version files decide which copy should start.
            if (local != null) Version(Path.Combine(root, "ver.dat"), local);
            if (v1 != null) Version(Path.Combine(target, "v1", "v1.dat"), v1);
            if (v2 != null) Version(Path.Combine(target, "v2", "v2.dat"), v2);
            DummyTPop(root, "local");
            DummyTPop(Path.Combine(target, "v1"), "v1");
            DummyTPop(Path.Combine(target, "v2"), "v2");
        }

        [Fact]
        public void Cut_splits_version_text_and_packs_it()
        {
            // Cut returns the text before the first key and leaves what follows it in chunk. For
            // example, "2.5.13*7" cut at "." gives "2" and leaves "5.13*7"; cutting at "." again
            // gives "5", and cutting at "*" gives "13" and leaves "7".
            string chunk = "2.5.13*7";
            Assert.Equal("2", Cut(ref chunk, "."));
            Assert.Equal("5.13*7", chunk);
            Assert.Equal("5", Cut(ref chunk, "."));
            Assert.Equal("13", Cut(ref chunk, "*"));
            Assert.Equal("7", chunk);
        }

        [Fact]
        public void Cut_without_key_returns_all_and_empties_chunk()
        {
            string chunk = "2513";
            Assert.Equal("2513", Cut(ref chunk, "."));
            Assert.Equal("", chunk);
            chunk = ".5";
            Assert.Equal("", Cut(ref chunk, "."));
            Assert.Equal("5", chunk);
        }

        [Fact]
        public void Local_newest_gives_false()
        {
            // The expected order compares the parts in turn: local 2.5.14*1 beats 2.5.13*9 because
            // 14 exceeds 13, even though 9 exceeds 1.
            Setup("2.5.14*1", "2.5.13*9", "2.5.13*7");
            Assert.False(Check_File());
            Assert.True(NoMarker());
        }

        [Fact]
        public void V1_newest_starts_v1()
        {
            Setup("2.5.13*7", "2.5.14*1", "2.5.13*9");
            Assert.True(Check_File());
            Assert.Equal("v1", WaitForMarker());
        }

        [Fact]
        public void V2_newest_starts_v2()
        {
            Setup("2.5.13*7", "2.5.13*8", "3.0.0*1");
            Assert.True(Check_File());
            Assert.Equal("v2", WaitForMarker());
        }

        [Fact]
        public void Missing_v_dat_counts_as_zero()
        {
            Setup("2.5.13*7", null, null);
            Assert.False(Check_File());
            Assert.True(NoMarker());
        }

        [Fact]
        public void Tie_with_local_gives_false()
        {
            Setup("2.5.13*7", "2.5.13*7", null);
            Assert.False(Check_File());
            Assert.True(NoMarker());
        }

        [Fact]
        public void Tie_between_v1_and_v2_gives_false()
        {
            Setup("2.5.13*7", "2.5.14*1", "2.5.14*1");
            Assert.False(Check_File());
            Assert.True(NoMarker());
        }

        [Fact]
        public void Missing_ver_dat_gives_false()
        {
            Setup(null, "2.5.14*1", null);
            Assert.False(Check_File());
            Assert.True(NoMarker());
        }

        [Fact]
        public void Garbled_ver_dat_gives_false()
        {
            Setup("two.five", "2.5.14*1", null);
            Assert.False(Check_File());
            Assert.True(NoMarker());
        }

        [Fact]
        public void Garbled_v1_dat_gives_false()
        {
            Setup("2.5.13*7", "2.5*x", null);
            Assert.False(Check_File());
            Assert.True(NoMarker());
        }

        [Fact]
        public void Missing_target_folder_gives_false()
        {
            Setup("2.5.13*7", null, null);
            // There is no NoMarker check here, because deleting the folder also removes the v1 and
            // v2 scripts.
            Directory.Delete(target, true);
            Assert.False(Check_File());
        }

        [Fact]
        public void V1_newest_without_its_TPop_gives_false()
        {
            Setup("2.5.13*7", "2.5.14*1", null);
            // v1's version is the highest, yet with its script gone the result must be false and
            // no other copy may start.
            File.Delete(Path.Combine(target, "v1", "TPop.exe"));
            Assert.False(Check_File());
            Assert.True(NoMarker());
        }

        // The whole start: Starter.exe run in the install folder, LocalApplicationData pointed at
        // the test's folder (Mono takes it from XDG_DATA_HOME).
        string RunStarter()
        {
            string exe = MainType.Assembly.Location;
            var psi = new ProcessStartInfo("mono", "\"" + exe + "\"")
            {
                UseShellExecute = false,
                WorkingDirectory = root,
            };
            psi.EnvironmentVariables["XDG_DATA_HOME"] = Path.Combine(root, "data");
            // Set on the child explicitly, so it maps backslash paths even if the test run itself
            // lacks the setting.
            psi.EnvironmentVariables["MONO_IOMAP"] = "all";
            // A run over 30 seconds fails the assertion. The marker is read only after the process
            // has exited.
            using (var p = Process.Start(psi)) Assert.True(p.WaitForExit(30000));
            return WaitForMarker();
        }

        [Fact]
        public void Starter_exe_starts_newer_v1_copy()
        {
            Setup("2.5.13*7", "2.5.14*1", null);
            Assert.Equal("v1", RunStarter());
        }

        [Fact]
        public void Starter_exe_starts_local_copy_when_it_is_newest()
        {
            // Local 2.5.15*1 outranks v1's 2.5.14*1, so the script in the install folder must run,
            // and the marker reads "local".
            Setup("2.5.15*1", "2.5.14*1", null);
            Assert.Equal("local", RunStarter());
        }
    }
}
