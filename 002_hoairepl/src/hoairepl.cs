/*
 * Runs once from its command line and then ends. With no arguments, or with "-r" first, it moves
 * staged update files over the installed ones. With "-d" it releases a license, and with any other
 * first argument it treats that argument as an activation key and registers it. Both license paths
 * first copy optional proxy settings from arguments 2 to 7 into static fields, which
 * SetLicenseData reads when it builds its web request. Registration also records a value derived
 * from the adapter addresses under a machine-wide registry subkey. Errors are shown in message
 * boxes instead of being thrown to the caller.
 */
using global::Microsoft.VisualBasic;
using global::Microsoft.VisualBasic.CompilerServices;
using global::System;
using global::System.Collections.Generic;
using global::System.Diagnostics;
using global::System.IO;
using global::System.Net;
using global::System.Security.Principal;

namespace hoairepl
{

    /// <summary>
    /// As a standard module, all members are static, so the proxy fields and the address list are
    /// process-wide state shared by every method below.
    /// </summary>
    [StandardModule]
    internal sealed class hoairepl
    {
        [STAThread]
        public static void Main()
        {
            try
            {
                // Interaction.Command returns the raw argument text, so an empty string means no
                // arguments at all; that case falls through to the file replacement in the else
                // branch.
                if (Operators.CompareString(Interaction.Command(), "", false) != 0)
                {
                    // Only the first argument chooses the action; a null value is mapped to "" and
                    // then lands in the default branch like any unknown key.
                    string switch_expr = global::hoairepl.My.MyProject.Application.CommandLineArgs[0];
                    switch (switch_expr ?? "")
                    {
                        case "-r":
                            {
                                DoReplaceFiles();
                                break;
                            }

                        case "-d":
                            {
                                // Argument layout for both license paths: [1] a number, [2] proxy
                                // on or off, [3] proxy host, [4] port, [5] proxy-auth flag, and
                                // [6] and [7] user and password only when [5] is true. Example:
                                // "-d 3 True proxyhost 8080 False" sets UseProxy true, port 8080,
                                // and no credentials.
                                if (global::hoairepl.My.MyProject.Application.CommandLineArgs.Count > 2)
                                {
                                    UseProxy = Conversions.ToBoolean(global::hoairepl.My.MyProject.Application.CommandLineArgs[2]);
                                    ProxyIP = global::hoairepl.My.MyProject.Application.CommandLineArgs[3];
                                    // Conversions.ToShort throws for ports above 32767, which ends
                                    // in the catch at the bottom of Main with the start error
                                    // message.
                                    ProxyPort = Conversions.ToShort(global::hoairepl.My.MyProject.Application.CommandLineArgs[4]);
                                    UseProxyRegistration = Conversions.ToBoolean(global::hoairepl.My.MyProject.Application.CommandLineArgs[5]);
                                    if (UseProxyRegistration)
                                    {
                                        ProxyUserName = global::hoairepl.My.MyProject.Application.CommandLineArgs[6];
                                        ProxyPassword = global::hoairepl.My.MyProject.Application.CommandLineArgs[7];
                                    }
                                }

                                DoDeRegistrierung();
                                break;
                            }

                        // Any other first argument is the activation key itself, and
                        // DoRegistrierung reads it again from CommandLineArgs[0].
                        default:
                            {
                                if (global::hoairepl.My.MyProject.Application.CommandLineArgs.Count > 2)
                                {
                                    UseProxy = Conversions.ToBoolean(global::hoairepl.My.MyProject.Application.CommandLineArgs[2]);
                                    ProxyIP = global::hoairepl.My.MyProject.Application.CommandLineArgs[3];
                                    ProxyPort = Conversions.ToShort(global::hoairepl.My.MyProject.Application.CommandLineArgs[4]);
                                    UseProxyRegistration = Conversions.ToBoolean(global::hoairepl.My.MyProject.Application.CommandLineArgs[5]);
                                    if (UseProxyRegistration)
                                    {
                                        ProxyUserName = global::hoairepl.My.MyProject.Application.CommandLineArgs[6];
                                        ProxyPassword = global::hoairepl.My.MyProject.Application.CommandLineArgs[7];
                                    }
                                }

                                DoRegistrierung();
                                break;
                            }
                    }
                }
                else
                    DoReplaceFiles();
            }
            catch (Exception ex)
            {
                // Reached for exceptions thrown while parsing arguments; the called routines catch
                // most of their own errors.
                Interaction.MsgBox("Fehler beim Start zum Ersetzen von Dateien. " + ex.ToString(), MsgBoxStyle.OkOnly, null);
            }

            // Ends the process explicitly once the chosen action returns, whether or not it
            // succeeded.
            ProjectData.EndApp();
        }

        public static void DoReplaceFiles()
        {
            // hoai50.ex_ is the only marker checked, so staged files of other kinds are ignored
            // unless a staged executable is present too.
            if (File.Exists("hoai50.ex_") == true)
            {
                try
                {
                    // Replacement starts only when no process module path contains hoai50.exe; if
                    // one is found, the method returns silently with no message.
                    if (IsAppRunning("hoai50.exe") == false)
                    {
                        try
                        {
                            // File.Replace moves the staged file over the target and keeps the old
                            // target under the $$_ name. Paths are relative to the current
                            // directory, and a missing target makes File.Replace throw.
                            if (File.Exists("hoai2002.ch_") == true)
                                File.Replace("hoai2002.ch_", "hoai2002.chm", "hoai2002.$$_");
                            if (File.Exists("hoai2009.ch_") == true)
                                File.Replace("hoai2009.ch_", "hoai2009.chm", "hoai2009.$$_");
                            if (File.Exists("hoai2013.ch_") == true)
                                File.Replace("hoai2013.ch_", "hoai2013.chm", "hoai2013.$$_");
                            if (File.Exists("hoai2021.ch_") == true)
                                File.Replace("hoai2021.ch_", "hoai2021.chm", "hoai2021.$$_");
                            if (File.Exists("hoai50.ch_") == true)
                                File.Replace("hoai50.ch_", "hoai50.chm", "hoai50.$$_");
                            if (File.Exists("hoailib.dl_") == true)
                                File.Replace("hoailib.dl_", "hoailib.dll", "hoailib.$$_");
                            if (File.Exists("hoaiwreq.dl_") == true)
                                File.Replace("hoaiwreq.dl_", "hoaiwreq.dll", "hoaiwreq.$$_");
                            if (File.Exists("Microsoft.Office.Interop.Excel.dl_") == true)
                                File.Replace("Microsoft.Office.Interop.Excel.dl_", "Microsoft.Office.Interop.Excel.dll", "Microsoft.Office.Interop.Excel.$$_");
                            if (File.Exists("Microsoft.Office.Interop.Word.dl_") == true)
                                File.Replace("Microsoft.Office.Interop.Word.dl_", "Microsoft.Office.Interop.Word.dll", "Microsoft.Office.Interop.Word.$$_");
                            if (File.Exists("Microsoft.Vbe.Interop.dl_") == true)
                                File.Replace("Microsoft.Vbe.Interop.dl_", "Microsoft.Vbe.Interop.dll", "Microsoft.Vbe.Interop.$$_");
                            if (File.Exists("office.dl_") == true)
                                File.Replace("office.dl_", "office.dll", "office.$$_");
                            // The old executable is backed up as .$$$ so it cannot clash with
                            // hoai50.$$_, which already holds the backup of hoai50.chm.
                            if (File.Exists("hoai50.ex_") == true)
                                File.Replace("hoai50.ex_", "hoai50.exe", "hoai50.$$$");
                            if (File.Exists("hoaifile.ic_") == true)
                                File.Replace("hoaifile.ic_", "hoaifile.ico", "hoaifile.$$_");
                        }
                        catch (Exception ex)
                        {
                            // The first failure stops the remaining replacements. Files replaced
                            // before it stay replaced, and because of the return their backups are
                            // not deleted.
                            Interaction.MsgBox("Fehler beim ersetzen von Dateien", MsgBoxStyle.Information, "Web-Update");
                            return;
                        }

                        // The success message appears before cleanup, so it is shown even if
                        // deleting the backups fails afterwards.
                        Interaction.MsgBox("HOAI-Honorarrechner wurde aktualisiert", MsgBoxStyle.Information, "Web-Update");
                        try
                        {
                            // Deletes the backup names created above; each one is checked first
                            // because only files that were actually staged produced a backup.
                            if (File.Exists("hoai50.$$_") == true)
                                File.Delete("hoai50.$$_");
                            if (File.Exists("hoai2002.$$_") == true)
                                File.Delete("hoai2002.$$_");
                            if (File.Exists("hoai2009.$$_") == true)
                                File.Delete("hoai2009.$$_");
                            if (File.Exists("hoai2013.$$_") == true)
                                File.Delete("hoai2013.$$_");
                            if (File.Exists("hoai2021.$$_") == true)
                                File.Delete("hoai2021.$$_");
                            if (File.Exists("hoailib.$$_") == true)
                                File.Delete("hoailib.$$_");
                            if (File.Exists("hoaiwreq.$$_") == true)
                                File.Delete("hoaiwreq.$$_");
                            if (File.Exists("Microsoft.Office.Interop.Excel.$$_") == true)
                                File.Delete("Microsoft.Office.Interop.Excel.$$_");
                            if (File.Exists("Microsoft.Office.Interop.Word.$$_") == true)
                                File.Delete("Microsoft.Office.Interop.Word.$$_");
                            if (File.Exists("Microsoft.Vbe.Interop.$$_") == true)
                                File.Delete("Microsoft.Vbe.Interop.$$_");
                            if (File.Exists("office.$$_") == true)
                                File.Delete("office.$$_");
                            if (File.Exists("hoai50.$$$") == true)
                                File.Delete("hoai50.$$$");
                            if (File.Exists("hoaifile.$$_") == true)
                                File.Delete("hoaifile.$$_");
                        }
                        catch (Exception ex)
                        {
                            // A failed delete leaves that backup and all later backups in place,
                            // and the update still counts as done.
                            Interaction.MsgBox("Fehler beim löschen temporärer Dateien", MsgBoxStyle.Information, "Web-Update");
                        }
                    }
                }
                catch (Exception ex)
                {
                    Interaction.MsgBox("Fehler beim Updaten von Dateien", MsgBoxStyle.Exclamation, "Web-Update");
                }
            }
            else
                Interaction.MsgBox("Kein Update verfügbar...", MsgBoxStyle.Information, "Web-Update");
        }

        /// <summary>
        /// The proxy backing fields keep their defaults (false, null, 0) when fewer than three
        /// arguments are given, so SetLicenseData then makes a direct request.
        /// </summary>
        private static bool mUseProxy;

        private static bool UseProxy
        {
            get
            {
                return mUseProxy;
            }

            set
            {
                mUseProxy = value;
            }
        }

        private static string mProxyIP;

        private static string ProxyIP
        {
            get
            {
                return mProxyIP;
            }

            set
            {
                mProxyIP = value;
            }
        }

        private static short mProxyPort;

        private static short ProxyPort
        {
            get
            {
                return mProxyPort;
            }

            set
            {
                mProxyPort = value;
            }
        }

        private static bool mUseProxyRegistration;

        private static bool UseProxyRegistration
        {
            get
            {
                return mUseProxyRegistration;
            }

            set
            {
                mUseProxyRegistration = value;
            }
        }

        private static string mProxyUserName;

        private static string ProxyUserName
        {
            get
            {
                return mProxyUserName;
            }

            set
            {
                mProxyUserName = value;
            }
        }

        private static string mProxyPassword;

        private static string ProxyPassword
        {
            get
            {
                return mProxyPassword;
            }

            set
            {
                mProxyPassword = value;
            }
        }

        /// <summary>
        /// Chooses what IsAppRunning does with the first matching process; DoNothing only reports
        /// the match.
        /// </summary>
        public enum EActionState
        {
            DoNothing = 0,
            DoActivate = 1,
            DoClose = 2,
            DoKill = 3
        }

        /// <summary>
        /// Walks every process and compares its lowercased main module path. Without
        /// bCompareFullPath a match needs the text backslash plus the file name after position 0,
        /// e.g. "c:\prog\hoai50.exe" contains "\hoai50.exe" at index 7 and counts as found.
        /// </summary>
        public static bool IsAppRunning(string sFilename, bool bCompareFullPath = false, EActionState nAction = EActionState.DoNothing)
        {
            bool argret = false;
            string sFullModuleName;
            bool bFound;
            var argarrProcesses = Process.GetProcesses();
            foreach (var p in argarrProcesses)
            {
                try
                {
                    // Reading MainModule throws for processes whose modules cannot be inspected;
                    // the empty catch below skips those processes and keeps scanning.
                    sFullModuleName = p.MainModule.FileName.ToLower();
                    if (bCompareFullPath)
                        bFound = Operators.CompareString(sFullModuleName, sFilename.ToLower(), false) == 0;
                    else
                        bFound = sFullModuleName.IndexOf("\\" + sFilename.ToLower()) > 0;
                    if (bFound)
                    {
                        try
                        {
                            // The action runs only on the first match, because both outcomes break
                            // out of the loop.
                            switch (nAction)
                            {
                                case EActionState.DoActivate:
                                {
                                    Interaction.AppActivate(p.MainWindowTitle);
                                    break;
                                }
                                case EActionState.DoClose:
                                {
                                    p.CloseMainWindow();
                                    break;
                                }
                                case EActionState.DoKill:
                                {
                                    p.Kill();
                                    break;
                                }
                                default:
                                {
                                    break;
                                }
                            }

                            argret = true;
                            break;
                        }
                        catch (Exception e)
                        {
                            // A match whose action throws is reported as false, the same result as
                            // no match at all.
                            argret = false;
                            break;
                        }
                    }
                }
                catch (Exception e)
                {
                }
            }

            return argret;
        }

        /// <summary>
        /// Casts the current principal to WindowsPrincipal and returns whether it is in the
        /// built-in Administrators role.
        /// </summary>
        public static bool UserIsAdmin()
        {
            bool UserIsAdmin;
            if (!((WindowsPrincipal)global::hoairepl.My.MyProject.User.CurrentPrincipal).IsInRole(WindowsBuiltInRole.Administrator))
                UserIsAdmin = false;
            else
                UserIsAdmin = true;
            return UserIsAdmin;
        }

        public static void DoDeRegistrierung()
        {
            // Opened under LocalMachine with write access, because the stored key is cleared and a
            // value is deleted.
            string SubKey = "Software\\MelraRo\\HOAI-Honorarrechner 5.0";
            try
            {
                var theKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(SubKey, true);
                // Reports the stored key to the server with argument [1] minus one, e.g. "3" sends
                // 2. SetLicenseData catches its own errors, so local clearing still runs if the
                // request failed. A missing subkey makes theKey null and leads to the catch below.
                SetLicenseData(Conversions.ToString(theKey.GetValue("RegKey")), Convert.ToInt32(Math.Round(Conversions.ToDouble(global::hoairepl.My.MyProject.Application.CommandLineArgs[1]) - 1d)));
                theKey.SetValue("RegKey", "", Microsoft.Win32.RegistryValueKind.String);
                // DeleteValue throws when SLSec is absent; by then RegKey has already been
                // blanked, yet the error message is shown.
                theKey.DeleteValue("SLSec");
                theKey.Close();
                // The caption comes from the MsgLizenz resource string.
                Interaction.MsgBox("Die Lizenz wurde freigegeben", MsgBoxStyle.Information, My.Resources.Resources.MsgLizenz);
            }
            catch (Exception ex)
            {
                Interaction.MsgBox("Fehler beim Lizensieren.", MsgBoxStyle.Exclamation, null);
            }
        }

        public static void DoRegistrierung()
        {
            string SubKey = "Software\\MelraRo\\HOAI-Honorarrechner 5.0";
            string ActivationKey = global::hoairepl.My.MyProject.Application.CommandLineArgs[0];
            // Must run before the SLSec write at 490, which reads the first collected address.
            GetMacAdresses();
            try
            {
                var theKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(SubKey, true);
                // Sends the new key with argument [1] plus one, e.g. "3" sends 4. This happens
                // before the subkey is opened or created, so the server is contacted even if the
                // local write fails later.
                SetLicenseData(ActivationKey, Convert.ToInt32(Math.Round(Conversions.ToDouble(global::hoairepl.My.MyProject.Application.CommandLineArgs[1]) + 1d)));
                // The subkey is created when missing, which requires write access to LocalMachine;
                // without it the call throws into the catch below.
                if (theKey == null)
                    theKey = Microsoft.Win32.Registry.LocalMachine.CreateSubKey(SubKey);
                theKey.SetValue("RegKey", Strings.Trim(ActivationKey.ToString()));
                // Stores the first collected address, as a decimal number, times three; hex
                // "0000000000FF" becomes 255 and then 765. If no address was collected, index 0
                // throws and the catch shows the error after RegKey was already written.
                theKey.SetValue("SLSec", Conversions.ToDouble(mListOfMacAdresses[0]) * 3d);
                theKey.Close();
            }
            catch (Exception ex)
            {
                Interaction.MsgBox("Fehler beim Lizensieren.", MsgBoxStyle.Exclamation, null);
                ActivationKey = "";
            }
        }

        public static void SetLicenseData(string ActivationKey, int value)
        {
            // einzige Stelle wo der Registrierungscode von außen kaputt gemacht werden kann!
            try
            {
                // The key and count go into the query string; the response body is never read, so
                // only a request that finishes without an exception counts as success.
                var WebReq = (HttpWebRequest)WebRequest.Create("https://www.licensing.example/api?MyRegCode=" + ActivationKey + "&MyAddLizenz=" + Conversions.ToString(value));
                if (UseProxy == true)
                {
                    // With proxy auth on, the user and password from the command line are used;
                    // otherwise the logged-on user's default credentials are sent to the proxy.
                    var MyProxy = new WebProxy(ProxyIP, (int)ProxyPort);
                    if (UseProxyRegistration == true)
                    {
                        var myNetworkCredential = new NetworkCredential() { UserName = ProxyUserName, Password = ProxyPassword };
                        MyProxy.Credentials = myNetworkCredential;
                    }
                    else
                        MyProxy.UseDefaultCredentials = true;
                    MyProxy.BypassProxyOnLocal = true;
                    WebReq.Proxy = MyProxy;
                }
                // GetResponse throws for error status codes and network failures, so the catch
                // handles both.
                var WebResp = (HttpWebResponse)WebReq.GetResponse();
                WebResp.Close();
            }
            catch (Exception ex)
            {
                Interaction.MsgBox("Fehler beim Lizensieren.", MsgBoxStyle.Exclamation, My.Resources.Resources.MsgLizenz);
                ActivationKey = "";
            }
        }

        /// <summary>
        /// The list is static and only appended to, never cleared, and its order follows the
        /// adapter enumeration.
        /// </summary>
        private static readonly List<string> mListOfMacAdresses = new List<string>();

        private static void GetMacAdresses()
        {
            try
            {
                var nics = System.Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces();
                foreach (var adapter in nics)
                {
                    // PPP, loopback and tunnel adapters are skipped; every other adapter type is
                    // considered.
                    switch (adapter.NetworkInterfaceType)
                    {
                        case System.Net.NetworkInformation.NetworkInterfaceType.Ppp:
                        case System.Net.NetworkInformation.NetworkInterfaceType.Loopback:
                        case System.Net.NetworkInformation.NetworkInterfaceType.Tunnel:
                        {
                            break;
                        }
                        default:
                        {
                            // Skips empty addresses and one fixed address string, then parses the
                            // hex digits as UInt64 and stores the decimal text. A parse failure
                            // ends the loop, keeping the addresses collected so far.
                            if (Operators.CompareString(adapter.GetPhysicalAddress().ToString(), string.Empty, false) != 0 && Operators.CompareString(adapter.GetPhysicalAddress().ToString(), "00000000000000E0", false) != 0)
                                mListOfMacAdresses.Add(Convert.ToUInt64(adapter.GetPhysicalAddress().ToString(), 16).ToString());
                            break;
                        }
                    }
                }
            }
            catch (Exception ex)
            {
                // After this message the list may be empty or partial, and DoRegistrierung
                // continues with it anyway.
                Interaction.MsgBox("Fehler bei der Ermittlung der MAC-Adresse", MsgBoxStyle.OkOnly, null);
            }
        }
    }
}
