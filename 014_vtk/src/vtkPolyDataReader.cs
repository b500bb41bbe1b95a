/*
 * Managed wrapper over a native poly-data reader derived from vtkDataReader. Every method resolves
 * m_instance through Module1.afs and throws ApplicationException on zero before forwarding. Object
 * results come back as new vtkPolyData or vtkPolyDataReader wrappers around the native pointer,
 * built with bConst false. SetOutput is the one method that passes an object in, and it checks
 * that argument before resolving the reader.
 */
namespace vtk
{
	public class vtkPolyDataReader : vtkDataReader
	{
		public  string GetClassName()
		{
			unsafe
			{
				nint	local1 = 0;
				sbyte*	local2 = null;
				global::vtkPolyDataReader*	local3 = null;
				local3 = global::Module1.afs((global::vtkObjectBase*) m_instance.ToPointer());
				if(0 == (nint)local3)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				local2 = global::Module1.ma((global::vtkObjectBase*)local3);
				local1 = new System.IntPtr(local2);
				// The native text is copied into a managed string; a zero pointer gives null.
				return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(local1);
			}
		}

		public  vtkPolyDataReader	NewInstance()
		{
			unsafe
			{
				nint	local1 = 0;
				global::vtkPolyDataReader*	local2 = null;
				global::vtkPolyDataReader*	local3 = null;
				local3 = global::Module1.afs((global::vtkObjectBase*) m_instance.ToPointer());
				if(0 == (nint)local3)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				local2 = global::Module1.aft(local3);
				local1 = new System.IntPtr(local2);
				return new vtkPolyDataReader(local1, false);
			}
		}

		public static  vtkPolyDataReader	SafeDownCast(vtkObject	o)
		{
			unsafe
			{
				global::vtkObject*	local1 = null;
				nint	local2 = 0;
				global::vtkPolyDataReader*	local3 = null;
				global::vtkPolyDataReader*	local4 = null;
				// A null o throws NullReferenceException here. A zero from the next call raises
				// ApplicationException; the afs result is then wrapped as returned.
				local4 = (global::vtkPolyDataReader*)  o.GetNativePointer().ToPointer();
				local1 = global::Module1.mc((global::vtkObjectBase*)local4);
				if(0 == (nint)local1)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				local3 = global::Module1.afs((global::vtkObjectBase*)  local1);
				local2 = new System.IntPtr(local3);
				return new vtkPolyDataReader(local2, false);
			}
		}

		public  vtkPolyData	GetOutput(int	 idx)
		{
			unsafe
			{
				nint	local1 = 0;
				global::vtkPolyDataReader*	local2 = null;
				global::vtkPolyData*	local3 = null;
				global::vtkPolyDataReader*	local4 = null;
				local4 = global::Module1.afs((global::vtkObjectBase*) m_instance.ToPointer());
				if(0 == (nint)local4)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				// idx is passed unchanged to the one-argument afw overload. A new vtkPolyData
				// wrapper is built on each call, so two calls give two distinct managed objects
				// even for the same native pointer.
				local3 = global::Module1.afw(local4, (int)idx);
				local1 = new System.IntPtr(local3);
				return new vtkPolyData(local1, false);
			}
		}

		public  vtkPolyData	GetOutput()
		{
			unsafe
			{
				nint	local1 = 0;
				global::vtkPolyDataReader*	local2 = null;
				global::vtkPolyData*	local3 = null;
				local2 = global::Module1.afs((global::vtkObjectBase*) m_instance.ToPointer());
				if(0 == (nint)local2)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				// Uses the argument-free afw overload; the wrapper is likewise new on each call.
				local3 = global::Module1.afw(local2);
				local1 = new System.IntPtr(local3);
				return new vtkPolyData(local1, false);
			}
		}

		public  void	SetOutput(vtkPolyData	output)
		{
			unsafe
			{
				global::vtkPolyDataReader*	local1 = null;
				global::vtkPolyData*	local2 = null;
				global::vtkPolyDataReader*	local3 = null;
				global::vtkPolyData*	local4 = null;
				global::vtkPolyDataReader*	local5 = null;
				// A null output throws NullReferenceException before anything native is touched.
				// The argument is converted through afu and must be non-zero. Only then is this
				// reader resolved, so a bad argument is reported before a bad reader, and afx then
				// receives both pointers.
				System.IntPtr	local6 = output.GetNativePointer();
				local4 = (global::vtkPolyData*) local6.ToPointer();
				local2 = global::Module1.afu((global::vtkObjectBase*)local4);
				if(0 == (nint)local2)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				local3 = global::Module1.afs((global::vtkObjectBase*) m_instance.ToPointer());
				if(0 == (nint)local3)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				global::Module1.afx(local3, local2);
			}
		}

		public unsafe vtkPolyDataReader() : base((bool)false)
		{
			bool	local2 = false;
			try
			{
				nint	local1 = System.IntPtr.Zero;
				// The native object comes from afv. If this step or SetNativePointer throws, the
				// local2 flag and the finally block dispose the base.
				local1 = new System.IntPtr((void*)global::Module1.afv());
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

		public vtkPolyDataReader(bool	donothing) : base(donothing)
		{
		}

		public vtkPolyDataReader(System.IntPtr	native, bool	bConst) : base(native, bConst)
		{
		}


	
		void Destructor()
		{
			
		}

		/// <summary>
		/// Explicit disposal runs the Destructor hook and then the base, in a finally block; the
		/// other path calls only the base.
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
