/*
 * Wraps the folder browser nested in FolderNameEditor as a standalone dialog. The constructor sets
 * it up, ShowDialog displays it, and the properties pass the description and the chosen path
 * through to it.
 */
using System.Windows.Forms.Design;
using System.Windows.Forms;

namespace CustomFolderBrowser
{
    public partial class CustomFolderBrowserDialog : FolderNameEditor
    {
        /// <summary>
        /// Created once in the constructor, so one instance backs every member.
        /// </summary>
        private FolderBrowser Browser;

        #region Constructor
        public CustomFolderBrowserDialog()
        {
            Browser = new FolderBrowser();
            // Browsing starts at My Computer, and ShowTextBox lets the user type a path.
            Browser.StartLocation = FolderBrowserFolder.MyComputer;
            Browser.Style = FolderBrowserStyles.ShowTextBox;
        }
        #endregion

        #region Methods
        public DialogResult ShowDialog()
        {
            return Browser.ShowDialog();
        }
        #endregion

        #region Properties
        public string Description
        {
            get
            {
                return Browser.Description;
            }
            set
            {
                Browser.Description = value;
            }
        }

        /// <summary>
        /// Read-only. Check it after ShowDialog returns.
        /// </summary>
        public string SelectedPath
        {
            get
            {
                return Browser.DirectoryPath;
            }
        }
        #endregion
    }
}
