using System.Windows.Forms;

namespace symetra.My
{
	// The default form instances the menus use (VB's My.Forms): a form that was closed is made anew on its next use.
	internal static class MyProject
	{
		internal static readonly MyForms Forms = new MyForms();

		internal sealed class MyForms
		{
			private symetra.frmmenu0_1 m_frmmenu0_1;
			private symetra.frmmenu0_2 m_frmmenu0_2;
			private symetra.frmmenu0_3 m_frmmenu0_3;
			private symetra.frmmenu0_4 m_frmmenu0_4;
			private symetra.frmbasho m_frmbasho;

			public symetra.frmmenu0_1 frmmenu0_1 { get { return Create(ref m_frmmenu0_1); } }
			public symetra.frmmenu0_2 frmmenu0_2 { get { return Create(ref m_frmmenu0_2); } }
			public symetra.frmmenu0_3 frmmenu0_3 { get { return Create(ref m_frmmenu0_3); } }
			public symetra.frmmenu0_4 frmmenu0_4 { get { return Create(ref m_frmmenu0_4); } }
			public symetra.frmbasho frmbasho { get { return Create(ref m_frmbasho); } }

			private static T Create<T>(ref T instance) where T : Form, new()
			{
				if (instance == null || instance.IsDisposed)
				{
					instance = new T();
				}
				return instance;
			}
		}
	}
}
