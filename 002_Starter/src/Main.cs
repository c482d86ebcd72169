using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;

namespace Starter
{
    [StandardModule]
    sealed class Main
    {
        [System.STAThreadAttribute()]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining | System.Runtime.CompilerServices.MethodImplOptions.NoOptimization)]
        public static void Launch()
        {
            string Target_Path = Environment.GetFolderPath(
                    Environment.SpecialFolder.LocalApplicationData) + @"\IDSS\Pulsar\";
            // False covers every failure, so TPop.exe beside the launcher starts.
            if (Check_File(Target_Path) == false) System.Diagnostics.Process.Start("TPop.exe");
            ProjectData.EndApp();
        }


        static bool Check_File(string Target_Path)
        {
            try
            {
                if (System.IO.Directory.Exists(Target_Path) == false) return false;
                // ver.dat is resolved against the working directory.
                if (System.IO.File.Exists("ver.dat") == false) return false;

                int my_ver;
                {
                    string chunk = System.IO.File.ReadAllText("ver.dat");
                    my_ver = 0;
                    // Packs "a.b.c*d" as a*1000000 + b*10000 + c*100 + d, so "2.5.13*7" becomes
                    // 2051307. Parts above 99 spill into the next field, and overflow throws,
                    // which ends in false.
                    my_ver = checked(my_ver + int.Parse(Cut(ref chunk, ".")) * 1000000);
                    my_ver = checked(my_ver + int.Parse(Cut(ref chunk, ".")) * 10000);
                    my_ver = checked(my_ver + int.Parse(Cut(ref chunk, "*")) * 100);
                    my_ver = checked(my_ver + int.Parse(chunk));
                }

                // A missing version file leaves that copy at 0, so any positive local version
                // beats it.
                int v1_ver = 0;
                int v2_ver = 0;

                if (System.IO.File.Exists(Target_Path + @"v1\v1.dat") == true)
                {
                    string chunk = System.IO.File.ReadAllText(Target_Path + @"v1\v1.dat");
                    v1_ver = 0;
                    v1_ver = checked(v1_ver + int.Parse(Cut(ref chunk, ".")) * 1000000);
                    v1_ver = checked(v1_ver + int.Parse(Cut(ref chunk, ".")) * 10000);
                    v1_ver = checked(v1_ver + int.Parse(Cut(ref chunk, "*")) * 100);
                    v1_ver = checked(v1_ver + int.Parse(chunk));
                }

                if (System.IO.File.Exists(Target_Path + @"v2\v2.dat") == true)
                {
                    string chunk = System.IO.File.ReadAllText(Target_Path + @"v2\v2.dat");
                    v2_ver = 0;
                    v2_ver = checked(v2_ver + int.Parse(Cut(ref chunk, ".")) * 1000000);
                    v2_ver = checked(v2_ver + int.Parse(Cut(ref chunk, ".")) * 10000);
                    v2_ver = checked(v2_ver + int.Parse(Cut(ref chunk, "*")) * 100);
                    v2_ver = checked(v2_ver + int.Parse(chunk));
                }

                // All comparisons are strict, so a tie for the highest version reaches the final
                // false and the local copy starts.
                if (my_ver > v1_ver && my_ver > v2_ver) return false;

                if (v1_ver > my_ver && v1_ver > v2_ver)
                {
                    System.Diagnostics.Process.Start(Target_Path + @"v1\TPop.exe");
                    return true;
                }

                if (v2_ver > my_ver && v2_ver > v1_ver)
                {
                    System.Diagnostics.Process.Start(Target_Path + @"v2\TPop.exe");
                    return true;
                }

                return false;
            }
            catch (Exception)
            {
                return false;
            }
        }


        /// <summary>
        /// Returns the text before the first sKey and leaves only the text after it in sChunk. For
        /// example, "2.5.13*7" with "." returns "2" and leaves "5.13*7". With no match it returns
        /// the whole string and empties sChunk.
        /// </summary>
        public static string Cut(ref string sChunk, string sKey)
        {
            string result;
            switch (Strings.InStr(sChunk, sKey, Microsoft.VisualBasic.CompareMethod.Binary))
            {
                case 0:
                    result = sChunk;
                    sChunk = "";
                    return result;
                // InStr is 1-based, so 1 means the string starts with sKey.
                case 1:
                    sChunk = sChunk.Substring(sKey.Length);
                    return "";
            }
            result = sChunk.Substring(0, checked(Strings.InStr(sChunk, sKey, Microsoft.VisualBasic.CompareMethod.Binary) - 1));
            sChunk = sChunk.Substring(checked(Strings.InStr(sChunk, sKey, Microsoft.VisualBasic.CompareMethod.Binary) + sKey.Length - 1));
            return result;
        }
    }
}
