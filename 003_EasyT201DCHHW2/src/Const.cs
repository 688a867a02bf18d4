namespace EasyT201DCH_HW2
{
    /// <summary>Fixed names of the window title, dialogs and the documents folder.</summary>
    class Const
    {
        public const string NAME = "T201DCH";
        public const string TITLE = "EASY T201DCH_MU (ver. {0})";
        /// <summary>The same folder Workspace.Documents() uses.</summary>
        public const string DOCUMENTS = "Contoso\\EASY T201DCH_MU";
    }
}
