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
        public static string strProjectName;
        public static bool blnAllUpdate;
        public const string XMLRunApplication = "RunApplication";
        public const string XMLFile = "File";
        public const string XMLFile_Name = "Name";
        public const string XMLFile_Path = "Path";
        public const string XMLFile_Type = "Type";
        public const string XMLFile_Size = "Length";
        public const string XMLFile_Date = "LastWriteTime";
        public static Hashtable UpdateFileList;

        [STAThread]
        public static void Main()
        {
            try
            {
                WebClient webClient = new WebClient();
                webClient.DownloadFile("http://updates.example/N_UpdateList_Tsgtap.xml", Path() + "N_UpdateList_Tsgtap.xml");
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                Interaction.MsgBox("Please check the download path.");
                Process process = new Process();
                process.StartInfo.FileName = Path() + "BRARIMEX-TAP_V10.exe";
                process.Start();
                Application.Exit();
                ProjectData.ClearProjectError();
                return;
            }

            blnAllUpdate = File.Exists(Path() + "N_UpdateList_Tsgtap.xml");

            if (blnAllUpdate)
            {
                XmlDocument xmlDocument = new XmlDocument();
                XmlReaderSettings readerSettings = new XmlReaderSettings();
                readerSettings.DtdProcessing = DtdProcessing.Prohibit;
                using (XmlReader reader = XmlReader.Create("http://updates.example/N_UpdateList_Tsgtap.xml", readerSettings))
                {
                    xmlDocument.Load(reader);
                }

                if (xmlDocument.GetElementsByTagName("RunApplication").Count > 0)
                {
                    strProjectName = xmlDocument.GetElementsByTagName("RunApplication").Item(0).InnerText;
                }

                UpdateFileList = new Hashtable();
                UpdateFileList.Clear();

                int num = xmlDocument.GetElementsByTagName("File").Count - 1;
                for (int i = 0; i <= num; i++)
                {
                    UpFileInfo upFileInfo = new UpFileInfo();
                    upFileInfo.Name = xmlDocument.GetElementsByTagName("File").Item(i)["Name"].InnerText;
                    upFileInfo.Path = xmlDocument.GetElementsByTagName("File").Item(i)["Path"].InnerText;
                    upFileInfo.Type = xmlDocument.GetElementsByTagName("File").Item(i)["Type"].InnerText;
                    upFileInfo.Length = int.Parse(xmlDocument.GetElementsByTagName("File").Item(i)["Length"].InnerText);
                    upFileInfo.LastWriteTime = xmlDocument.GetElementsByTagName("File").Item(i)["LastWriteTime"].InnerText;

                    FileInfo fileInfo = new FileInfo(Path() + SetBackslash(upFileInfo.Path) + upFileInfo.Name);
                    
                    bool flag;
                    if (fileInfo.Exists)
                    {
                        flag = string.Compare(upFileInfo.LastWriteTime, fileInfo.LastWriteTime.ToString("yyyyMMddHHmmdd")) > 0;
                    }
                    else
                    {
                        flag = true;
                    }

                    if (flag)
                    {
                        UpdateFileList.Add(upFileInfo.Name, upFileInfo);
                    }
                }

                if (UpdateFileList.Count > 0)
                {
                    My.MyProject.Forms.Form_MultiUpdate.ShowDialog();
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

        public static string SetBackslash(string strPath)
        {
            string result;
            if (string.Compare(strPath.Trim(), "") == 0)
            {
                result = "";
            }
            else if (strPath.Substring(strPath.Length - 1, 1).Equals("\\"))
            {
                result = strPath;
            }
            else
            {
                result = strPath + "\\";
            }
            return result;
        }

        public static string Path()
        {
            return AppDomain.CurrentDomain.BaseDirectory;
        }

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
