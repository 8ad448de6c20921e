namespace SetDefaultPrinter.My
{
	/// <summary>
	/// Provides strongly-typed application functionality for the SetDefaultPrinter application.
	/// </summary>
	[System.CodeDom.Compiler.GeneratedCodeAttribute("MyTemplate", "8.0.0.0")]
	[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
	internal class MyApplication : Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase
	{
		#region ENC
		private static global::System.Collections.Generic.List<global::System.WeakReference> __ENCList = new global::System.Collections.Generic.List<global::System.WeakReference>();
		[global::System.Diagnostics.DebuggerNonUserCodeAttribute]
		private static void __ENCAddToList(object value)
		{
			lock (__ENCList)
			{
				if (__ENCList.Count == __ENCList.Capacity)
				{
					int num = 0;
					int num2 = __ENCList.Count - 1;
					for (int i = 0; i <= num2; i++)
					{
						global::System.WeakReference weakReference = __ENCList[i];
						if (weakReference.IsAlive)
						{
							if (i != num)
								__ENCList[num] = weakReference;
							num++;
						}
					}
					__ENCList.RemoveRange(num, __ENCList.Count - num);
					__ENCList.Capacity = __ENCList.Count;
				}
				__ENCList.Add(new global::System.WeakReference(global::System.Runtime.CompilerServices.RuntimeHelpers.GetObjectValue(value)));
			}
		}
		#endregion
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.NoInlining | global::System.Runtime.CompilerServices.MethodImplOptions.NoOptimization)]
		[global::System.STAThread]
		[global::System.Diagnostics.DebuggerHidden]
		[global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Advanced)]
		internal static void Main(global::System.String[] Args)
		{
			try
			{
				global::System.Windows.Forms.Application.SetCompatibleTextRenderingDefault(global::Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase.UseCompatibleTextRendering);
			}
			finally
			{
			}
			global::SetDefaultPrinter.My.MyProject.Application.Run(Args);
		}

		[global::System.Diagnostics.DebuggerStepThrough]
		public MyApplication() : base(global::Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
		{
			__ENCAddToList((object) this);
			IsSingleInstance = false;
			this.EnableVisualStyles = true;
			this.SaveMySettingsOnExit = true;
			this.ShutdownStyle = Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses;
		}
		
		[global::System.Diagnostics.DebuggerStepThrough]
		protected override void OnCreateMainForm()
		{
			MainForm = (System.Windows.Forms.Form) global::SetDefaultPrinter.My.MyProject.Forms.Form1;
		}
	}
}
