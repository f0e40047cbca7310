using System.Windows.Forms;
using System;

namespace CompletionCombo
{
	public class CompletionCombo : ComboBox
	{
		private bool _AutoComplete;
		
		public CompletionCombo()
		{
			_AutoComplete = true;
		}

		protected override void OnKeyDown(KeyEventArgs e)
		{
			_AutoComplete = (e.KeyCode != System.Windows.Forms.Keys.Delete) & (e.KeyCode != System.Windows.Forms.Keys.Back);
			base.OnKeyDown(e);
		}

		protected override void OnTextChanged(EventArgs e)
		{
			if (_AutoComplete == true)
			{
				string CurrentText = base.Text;
				int index = base.FindString(CurrentText);
				if (index >= 0)
				{
					// Setting SelectedIndex raises TextChanged again; clearing the flag first
					// keeps that nested call from completing a second time.
					_AutoComplete = false;
					base.SelectedIndex = index;
					_AutoComplete = true;
					// Select's second argument is a length; starting after the typed text, it
					// highlights only the completed tail so the next keystroke replaces it.
					base.Select(CurrentText.Length, base.Text.Length);
				}
			}
			
			base.OnTextChanged(e);
			// An emptied box selects nothing. Under Mono, typing drops the selected index without
			// change events, so the change to no selection is reported here.
			if (base.Text.Length == 0 && base.SelectedIndex < 0)
			{
				base.OnSelectedIndexChanged(e);
				base.OnSelectedValueChanged(e);
			}
		}
	}
}
