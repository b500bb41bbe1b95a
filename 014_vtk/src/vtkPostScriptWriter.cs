/*
 * Managed wrapper over a native PostScript image writer derived from vtkImageWriter. It exposes
 * only its class name, instance creation, downcasting and lifetime. Each method resolves
 * m_instance through Module1.agc, throws ApplicationException on zero, and then forwards one call.
 */
namespace vtk
{
	public class vtkPostScriptWriter : vtkImageWriter
	{
		public  string GetClassName()
		{
			unsafe
			{
				nint	local1 = 0;
				sbyte*	local2 = null;
				global::vtkPostScriptWriter*	local3 = null;
				local3 = global::Module1.agc((global::vtkObjectBase*) m_instance.ToPointer());
				if(0 == (nint)local3)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				local2 = global::Module1.ma((global::vtkObjectBase*)local3);
				local1 = new System.IntPtr(local2);
				// Copied from the native ANSI text into a managed string; a zero pointer gives
				// null.
				return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(local1);
			}
		}

		public  vtkPostScriptWriter	NewInstance()
		{
			unsafe
			{
				nint	local1 = 0;
				global::vtkPostScriptWriter*	local2 = null;
				global::vtkPostScriptWriter*	local3 = null;
				local3 = global::Module1.agc((global::vtkObjectBase*) m_instance.ToPointer());
				if(0 == (nint)local3)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				// The agd result is wrapped with bConst false; the wrapper allocates no native
				// object of its own.
				local2 = global::Module1.agd(local3);
				local1 = new System.IntPtr(local2);
				return new vtkPostScriptWriter(local1, false);
			}
		}

		public static  vtkPostScriptWriter	SafeDownCast(vtkObject	o)
		{
			unsafe
			{
				global::vtkObject*	local1 = null;
				nint	local2 = 0;
				global::vtkPostScriptWriter*	local3 = null;
				global::vtkPostScriptWriter*	local4 = null;
				// A null o throws NullReferenceException here. A zero from the next call throws
				// ApplicationException, and the agc result is then wrapped as returned.
				local4 = (global::vtkPostScriptWriter*)  o.GetNativePointer().ToPointer();
				local1 = global::Module1.mc((global::vtkObjectBase*)local4);
				if(0 == (nint)local1)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				local3 = global::Module1.agc((global::vtkObjectBase*)  local1);
				local2 = new System.IntPtr(local3);
				return new vtkPostScriptWriter(local2, false);
			}
		}

		public unsafe vtkPostScriptWriter() : base((bool)false)
		{
			bool	local2 = false;
			try
			{
				nint	local1 = System.IntPtr.Zero;
				// If agf or SetNativePointer throws, local2 stays false and the finally block
				// disposes the base.
				local1 = new System.IntPtr((void*)global::Module1.agf());
				base.SetNativePointer(local1);
				
				local2 = true;
			}
			finally
			{
				if(!local2)
				{
					base.Dispose(true);
				}
			}
		}

		public vtkPostScriptWriter(bool	donothing) : base(donothing)
		{
		}

		public vtkPostScriptWriter(System.IntPtr	native, bool	bConst) : base(native, bConst)
		{
		}


	
		void Destructor()
		{
			
		}

		/// <summary>
		/// The finally block makes sure base.Dispose(true) runs even if the Destructor hook throws.
		/// </summary>
		protected override  void Dispose(bool	disposing)
		{
			if(disposing)
			{
				try
				{
					{
						Destructor();
					}
				}
				finally
				{
					base.Dispose(true);
				}
			}
			else
			{
				base.Dispose(false);
			}
		}

	}
}
