/*
 * Managed wrapper over a native rectilinear-grid reader derived from vtkDataReader. Each method
 * resolves m_instance through Module1.agg, throws ApplicationException on zero, and then forwards
 * one call. Grid pointers come back as new vtkRectilinearGrid wrappers built with bConst false.
 * The default constructor obtains its native object from agi, and SetOutput checks its argument
 * before it resolves the reader itself.
 */
namespace vtk
{
	public class vtkRectilinearGridReader : vtkDataReader
	{
		public  string GetClassName()
		{
			unsafe
			{
				nint	local1 = 0;
				sbyte*	local2 = null;
				global::vtkRectilinearGridReader*	local3 = null;
				local3 = global::Module1.agg((global::vtkObjectBase*) m_instance.ToPointer());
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

		public  vtkRectilinearGridReader	NewInstance()
		{
			unsafe
			{
				nint	local1 = 0;
				global::vtkRectilinearGridReader*	local2 = null;
				global::vtkRectilinearGridReader*	local3 = null;
				local3 = global::Module1.agg((global::vtkObjectBase*) m_instance.ToPointer());
				if(0 == (nint)local3)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				// The agh result is wrapped through the (IntPtr, bool) constructor, so no extra
				// native object is created by the wrapper.
				local2 = global::Module1.agh(local3);
				local1 = new System.IntPtr(local2);
				return new vtkRectilinearGridReader(local1, false);
			}
		}

		public static  vtkRectilinearGridReader	SafeDownCast(vtkObject	o)
		{
			unsafe
			{
				global::vtkObject*	local1 = null;
				nint	local2 = 0;
				global::vtkRectilinearGridReader*	local3 = null;
				global::vtkRectilinearGridReader*	local4 = null;
				// A null o throws NullReferenceException at GetNativePointer. A zero from the next
				// call raises ApplicationException, and the agg result is then wrapped as
				// returned.
				local4 = (global::vtkRectilinearGridReader*)  o.GetNativePointer().ToPointer();
				local1 = global::Module1.mc((global::vtkObjectBase*)local4);
				if(0 == (nint)local1)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				local3 = global::Module1.agg((global::vtkObjectBase*)  local1);
				local2 = new System.IntPtr(local3);
				return new vtkRectilinearGridReader(local2, false);
			}
		}

		public  vtkRectilinearGrid	GetOutput(int	 idx)
		{
			unsafe
			{
				nint	local1 = 0;
				global::vtkRectilinearGridReader*	local2 = null;
				global::vtkRectilinearGrid*	local3 = null;
				global::vtkRectilinearGridReader*	local4 = null;
				local4 = global::Module1.agg((global::vtkObjectBase*) m_instance.ToPointer());
				if(0 == (nint)local4)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				// idx goes unchanged to the one-argument agj overload. Each call builds a fresh
				// vtkRectilinearGrid wrapper around the returned pointer.
				local3 = global::Module1.agj(local4, (int)idx);
				local1 = new System.IntPtr(local3);
				return new vtkRectilinearGrid(local1, false);
			}
		}

		public  vtkRectilinearGrid	GetOutput()
		{
			unsafe
			{
				nint	local1 = 0;
				global::vtkRectilinearGridReader*	local2 = null;
				global::vtkRectilinearGrid*	local3 = null;
				local2 = global::Module1.agg((global::vtkObjectBase*) m_instance.ToPointer());
				if(0 == (nint)local2)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				// Uses the argument-free agj overload, again producing a new wrapper on each call.
				local3 = global::Module1.agj(local2);
				local1 = new System.IntPtr(local3);
				return new vtkRectilinearGrid(local1, false);
			}
		}

		public  void	SetOutput(vtkRectilinearGrid	output)
		{
			unsafe
			{
				global::vtkRectilinearGridReader*	local1 = null;
				global::vtkRectilinearGrid*	local2 = null;
				global::vtkRectilinearGridReader*	local3 = null;
				global::vtkRectilinearGrid*	local4 = null;
				global::vtkRectilinearGridReader*	local5 = null;
				// A null output throws NullReferenceException here. The argument's pointer goes
				// through the call below and must come back non-zero before this reader is
				// resolved. agk then receives the reader first and the grid second.
				System.IntPtr	local6 = output.GetNativePointer();
				local4 = (global::vtkRectilinearGrid*) local6.ToPointer();
				local2 = global::Module1.rs((global::vtkObjectBase*)local4);
				if(0 == (nint)local2)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				local3 = global::Module1.agg((global::vtkObjectBase*) m_instance.ToPointer());
				if(0 == (nint)local3)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				global::Module1.agk(local3, local2);
			}
		}

		public unsafe vtkRectilinearGridReader() : base((bool)false)
		{
			bool	local2 = false;
			try
			{
				nint	local1 = System.IntPtr.Zero;
				// If agi or SetNativePointer throws, local2 is still false and the finally block
				// disposes the base before the exception escapes.
				local1 = new System.IntPtr((void*)global::Module1.agi());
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

		public vtkRectilinearGridReader(bool	donothing) : base(donothing)
		{
		}

		public vtkRectilinearGridReader(System.IntPtr	native, bool	bConst) : base(native, bConst)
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
