/*
 * Keeps formatter positions in an untyped list with typed access; Add returns the index of an item
 * already present, by List.IndexOf equality, instead of adding it again, while Insert adds without
 * that check.
 */
namespace DevExpress.XtraRichTextEdit {
	using System;
	using System.Collections.Generic;
	#region FormatterPositionCollection
	public class FormatterPositionCollection : System.Collections.CollectionBase {
		public FormatterPosition this[int index] { get { return (FormatterPosition)List[index]; } }
		#region Methods
		public void CopyTo(FormatterPosition[] array, int index) { ((System.Collections.ICollection)this).CopyTo(array, index); }
		public int Add(FormatterPosition item) {
			int index = IndexOf(item);
			return (index >= 0) ? index : List.Add(item);
		}
		public int IndexOf(FormatterPosition item) { return List.IndexOf(item); }
		public bool Contains(FormatterPosition item) { return List.Contains(item); }
		/// <summary>
		/// Removing an absent item does nothing.
		/// </summary>
		public void Remove(FormatterPosition item) {
			int index = IndexOf(item);
			if (index >= 0)
				List.RemoveAt(index);
		}
		public void Insert(int index, FormatterPosition item) { List.Insert(index, item); }
		#endregion
	}
	#endregion
}
