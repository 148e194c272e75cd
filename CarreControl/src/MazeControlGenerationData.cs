using System;

namespace CarreControl
{
	/// <summary>
	/// Serializable settings that the squares of one item are generated from.
	/// </summary>
	[Serializable]
	public class MazeControlGenerationData
	{
		/// <summary>
		/// Public fields, as in XmlFont, so XmlSerializer writes them. The defaults lie inside the
		/// form's ranges: only 3 x 3 squares, and a target ("nombre cible") from 15 to 18.
		/// </summary>
		public int CarreWidth = 3;		/// cells in a row and in a column
		public int NumberMin = 15;		/// smallest target
		public int NumberMax = 18;		/// largest target
	};// end class MazeControlGenerationData
}//end namespace CarreControl
