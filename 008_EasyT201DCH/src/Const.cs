/// <summary>Constant values used in the application.</summary>

namespace EasyT201DCH
{
	/// <summary>
	/// TITLE holds a {0} placeholder meant for string.Format, for example with the version string
	/// from Workspace.Version.
	/// </summary>
	class Const
	{
		/// <summary>The name of the product.</summary>
		public const string NAME = "T201DCH";

		/// <summary>The title of the window.</summary>
		public const string TITLE = "EASY T201DCH (ver. {0})";

		/// <summary>The filters to use when searching the files.</summary>
		public const string FILTER = "EASY T201DCH (*.t201dch)|*.t201dch|All files (*.*)|*.*";

		/// <summary>The name of the folder where to put the application's files.</summary>
		public const string DOCUMENTS = @"Acme\EASY T201DCH";

		/// <summary>The filename extension used in the project.</summary>
		public const string PROJECT = "project-t201dch";

	}
}
