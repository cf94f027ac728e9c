/*
 * Checks a remote update list and launches the application it names. Main downloads the list into
 * the application's base directory. If the local copy exists, Main loads the list again from the
 * server URL and takes the program name from the first RunApplication element. It then collects
 * each File entry whose local target is missing, or whose listed timestamp sorts after the local
 * file's, into the shared UpdateFileList table. A non-empty table opens the multi-update form
 * modally, and a Cancel result clears the program name so nothing is launched.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Collections;
using System.Diagnostics;
using System.IO;
using System.Net;
using System.Windows.Forms;
using System.Xml;

namespace AutoUpdate
{
    internal static class Starter
    {
        public const string strServerFilePath = "http://updates.example/";
        public const string strVersionFileName = "N_UpdateList_Tsgtap.xml";
        /// <summary>
        /// Stays null when the list has no RunApplication element, which suppresses the final
        /// launch.
        /// </summary>
        public static string strProjectName;
        public static bool blnAllUpdate;
        public const string XMLRunApplication = "RunApplication";
        public const string XMLFile = "File";
        public const string XMLFile_Name = "Name";
        public const string XMLFile_Path = "Path";
        public const string XMLFile_Type = "Type";
        public const string XMLFile_Size = "Length";
        public const string XMLFile_Date = "LastWriteTime";
        /// <summary>
        /// Keyed by relative path plus file name and filled only by Main.
        /// </summary>
        public static Hashtable UpdateFileList;

        [STAThread]
        public static void Main()
        {
            try
            {
                WebClient webClient = new WebClient();
                // Any download failure, such as an unreachable server or an unwritable directory,
                // goes to the catch block.
                webClient.DownloadFile(strServerFilePath + strVersionFileName, Path() + strVersionFileName);
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                Interaction.MsgBox("Please check the download path.");
                // On failure the user is told, a fixed executable in the base directory is
                // started, and the return skips the whole update check.
                Process process = new Process();
                process.StartInfo.FileName = Path() + "BRARIMEX-TAP_V10.exe";
                process.Start();
                Application.Exit();
                ProjectData.ClearProjectError();
                return;
            }

            // True only when the download left the list on disk.
            blnAllUpdate = File.Exists(Path() + strVersionFileName);

            if (blnAllUpdate)
            {
                XmlDocument xmlDocument = new XmlDocument();
                XmlReaderSettings readerSettings = new XmlReaderSettings();
                // A document that carries a DTD makes the reader throw instead of being parsed.
                readerSettings.DtdProcessing = DtdProcessing.Prohibit;
                using (XmlReader reader = XmlReader.Create(strServerFilePath + strVersionFileName, readerSettings))
                {
                    xmlDocument.Load(reader);
                }

                if (xmlDocument.GetElementsByTagName(XMLRunApplication).Count > 0)
                {
                    strProjectName = xmlDocument.GetElementsByTagName(XMLRunApplication).Item(0).InnerText;
                }

                UpdateFileList = new Hashtable();
                UpdateFileList.Clear();

                for (int i = 0; i < xmlDocument.GetElementsByTagName(XMLFile).Count; i++)
                {
                    UpFileInfo upFileInfo = new UpFileInfo();
                    // The child-element indexer yields null when an element is missing, so an
                    // incomplete File entry throws NullReferenceException here.
                    upFileInfo.Name = xmlDocument.GetElementsByTagName(XMLFile).Item(i)[XMLFile_Name].InnerText;
                    upFileInfo.Path = xmlDocument.GetElementsByTagName(XMLFile).Item(i)[XMLFile_Path].InnerText;
                    upFileInfo.Type = xmlDocument.GetElementsByTagName(XMLFile).Item(i)[XMLFile_Type].InnerText;
                    // int.Parse throws FormatException on a non-numeric length.
                    upFileInfo.Length = int.Parse(xmlDocument.GetElementsByTagName(XMLFile).Item(i)[XMLFile_Size].InnerText);
                    upFileInfo.LastWriteTime = xmlDocument.GetElementsByTagName(XMLFile).Item(i)[XMLFile_Date].InnerText;

                    FileInfo fileInfo = new FileInfo(Path() + SetBackslash(upFileInfo.Path) + upFileInfo.Name);
                    
                    bool checkUpdate;
                    if (fileInfo.Exists)
                    {
                        // The timestamps are compared as strings, so an update is chosen when the
                        // server value sorts after the local write time formatted with this
                        // pattern. This matches chronological order only while both strings have
                        // the same fixed-width digit layout.
                        checkUpdate = string.Compare(upFileInfo.LastWriteTime, fileInfo.LastWriteTime.ToString("yyyyMMddHHmmdd")) > 0;
                    }
                    else
                    {
                        checkUpdate = true;
                    }

                    if (checkUpdate)
                    {
                        // Add throws ArgumentException if two File entries share the same path and
                        // name.
                        UpdateFileList.Add(SetBackslash(upFileInfo.Path) + upFileInfo.Name, upFileInfo);
                    }
                }

                if (UpdateFileList.Count > 0)
                {
                    My.MyProject.Forms.Form_MultiUpdate.ShowDialog();
                    // Cancel means the update did not finish, so the target program is not
                    // started.
                    if (My.MyProject.Forms.Form_MultiUpdate.DialogResult == DialogResult.Cancel)
                    {
                        Interaction.MsgBox("After the update, please run!");
                        strProjectName = null;
                    }
                }
            }

            if (strProjectName != null)
            {
                Process process = new Process();
                process.StartInfo.FileName = Path() + strProjectName;
                process.Start();
                Application.Exit();
            }
        }

        /// <summary>
        /// Returns "" for empty or whitespace-only input and adds one trailing backslash otherwise,
        /// so "bin" becomes "bin\" and "bin\" is unchanged. A null argument throws at Trim.
        /// </summary>
        public static string SetBackslash(string strPath)
        {
            if (string.Compare(strPath.Trim(), "") == 0)
            {
                return "";
            }
            else if (strPath.Substring(strPath.Length - 1, 1).Equals("\\"))
            {
                return strPath;
            }
            else
            {
                return strPath + "\\";
            }
        }

        /// <summary>
        /// Every local path is built by concatenating onto this base directory.
        /// </summary>
        public static string Path()
        {
            return AppDomain.CurrentDomain.BaseDirectory;
        }

        /// <summary>
        /// Holds the fields read from one File entry. Length is parsed but not used in the update
        /// decision here.
        /// </summary>
        public struct UpFileInfo
        {
            public string Name;
            public string Type;
            public string Path;
            public int Length;
            public string LastWriteTime;
        }
    }
}
