// Stand-in for System.Design's FolderNameEditor, whose nested FolderBrowser Mono does not implement
// (its ShowDialog throws NotImplementedException). Compiled into CustomFolderBrowser (its .csproj
// includes this file) in place of System.Design's: only the members CustomFolderBrowserDialog
// uses, handing the work to Windows Forms' FolderBrowserDialog, which Mono implements.
using System.ComponentModel;

namespace System.Windows.Forms.Design
{
    public class FolderNameEditor
    {
        protected enum FolderBrowserFolder
        {
            Desktop = 0,
            MyComputer = 17
        }

        [Flags]
        protected enum FolderBrowserStyles
        {
            ShowTextBox = 16
        }

        protected sealed class FolderBrowser : Component
        {
            public FolderBrowserFolder StartLocation { get; set; }

            public FolderBrowserStyles Style { get; set; }

            public string Description { get; set; } = "";

            public string DirectoryPath { get; private set; } = "";

            public DialogResult ShowDialog()
            {
                using (var dialog = new FolderBrowserDialog())
                {
                    dialog.Description = Description;
                    dialog.RootFolder = (Environment.SpecialFolder)StartLocation;
                    DialogResult result = dialog.ShowDialog();
                    if (result == DialogResult.OK)
                    {
                        DirectoryPath = dialog.SelectedPath;
                    }
                    return result;
                }
            }
        }
    }
}
