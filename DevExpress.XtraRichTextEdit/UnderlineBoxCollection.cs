/*
 * Typed list of the underline boxes a row keeps for underlines and strikeouts; Add returns the
 * index of an item already present instead of adding it again, and Insert skips such an item.
 */
namespace DevExpress.XtraRichTextEdit {
	using System;
	#region UnderlineBoxCollection
	public class UnderlineBoxCollection : System.Collections.CollectionBase {
		public UnderlineBox this[int index] { get { return (UnderlineBox)List[index]; } }
		#region Methods
		public void CopyTo(UnderlineBox[] array, int index) { ((System.Collections.ICollection)this).CopyTo(array, index); }
		public int Add(UnderlineBox item) {
			int index = IndexOf(item);
			return (index >= 0) ? index : List.Add(item);
		}
		public int IndexOf(UnderlineBox item) { return List.IndexOf(item); }
		public bool Contains(UnderlineBox item) { return List.Contains(item); }
		/// <summary>
		/// Removing an absent item does nothing.
		/// </summary>
		public void Remove(UnderlineBox item) {
			int index = IndexOf(item);
			if (index >= 0)
				List.RemoveAt(index);
		}
		public void Insert(int index, UnderlineBox item) {
			if (!Contains(item))
				List.Insert(index, item);
		}
		#endregion
	}
	#endregion
}
