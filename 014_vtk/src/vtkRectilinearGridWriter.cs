/*
 * Managed wrapper over a native rectilinear-grid writer derived from vtkDataWriter. Each method
 * resolves m_instance through Module1.agl and throws ApplicationException on zero. The input
 * accessors forward to ago and wrap the returned pointer in a new vtkRectilinearGrid with bConst
 * false. The default constructor obtains its native object from agn.
 */
namespace vtk
{
	public class vtkRectilinearGridWriter : vtkDataWriter
	{
		public  string GetClassName()
		{
			unsafe
			{
				nint	local1 = 0;
				sbyte*	local2 = null;
				global::vtkRectilinearGridWriter*	local3 = null;
				local3 = global::Module1.agl((global::vtkObjectBase*) m_instance.ToPointer());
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

		public  vtkRectilinearGridWriter	NewInstance()
		{
			unsafe
			{
				nint	local1 = 0;
				global::vtkRectilinearGridWriter*	local2 = null;
				global::vtkRectilinearGridWriter*	local3 = null;
				local3 = global::Module1.agl((global::vtkObjectBase*) m_instance.ToPointer());
				if(0 == (nint)local3)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				// The agm result is wrapped with bConst false; the wrapper allocates no native
				// object itself.
				local2 = global::Module1.agm(local3);
				local1 = new System.IntPtr(local2);
				return new vtkRectilinearGridWriter(local1, false);
			}
		}

		public static  vtkRectilinearGridWriter	SafeDownCast(vtkObject	o)
		{
			unsafe
			{
				global::vtkObject*	local1 = null;
				nint	local2 = 0;
				global::vtkRectilinearGridWriter*	local3 = null;
				global::vtkRectilinearGridWriter*	local4 = null;
				// A null o throws NullReferenceException here. A zero from the next call throws
				// ApplicationException, and the agl result is then wrapped as returned.
				local4 = (global::vtkRectilinearGridWriter*)  o.GetNativePointer().ToPointer();
				local1 = global::Module1.mc((global::vtkObjectBase*)local4);
				if(0 == (nint)local1)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				local3 = global::Module1.agl((global::vtkObjectBase*)  local1);
				local2 = new System.IntPtr(local3);
				return new vtkRectilinearGridWriter(local2, false);
			}
		}

		public  vtkRectilinearGrid	GetInput(int	 port)
		{
			unsafe
			{
				nint	local1 = 0;
				global::vtkRectilinearGridWriter*	local2 = null;
				global::vtkRectilinearGrid*	local3 = null;
				global::vtkRectilinearGridWriter*	local4 = null;
				local4 = global::Module1.agl((global::vtkObjectBase*) m_instance.ToPointer());
				if(0 == (nint)local4)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				// port is passed unchanged to the one-argument ago overload. No range check is
				// made on the managed side, and each call returns a new wrapper.
				local3 = global::Module1.ago(local4, (int)port);
				local1 = new System.IntPtr(local3);
				return new vtkRectilinearGrid(local1, false);
			}
		}

		public  vtkRectilinearGrid	GetInput()
		{
			unsafe
			{
				nint	local1 = 0;
				global::vtkRectilinearGridWriter*	local2 = null;
				global::vtkRectilinearGrid*	local3 = null;
				local2 = global::Module1.agl((global::vtkObjectBase*) m_instance.ToPointer());
				if(0 == (nint)local2)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				// Uses the argument-free ago overload, again producing a fresh wrapper.
				local3 = global::Module1.ago(local2);
				local1 = new System.IntPtr(local3);
				return new vtkRectilinearGrid(local1, false);
			}
		}

		public unsafe vtkRectilinearGridWriter() : base((bool)false)
		{
			bool	local2 = false;
			try
			{
				nint	local1 = System.IntPtr.Zero;
				// If agn or SetNativePointer throws, local2 stays false and the finally block
				// disposes the base.
				local1 = new System.IntPtr((void*)global::Module1.agn());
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

		public vtkRectilinearGridWriter(bool	donothing) : base(donothing)
		{
		}

		public vtkRectilinearGridWriter(System.IntPtr	native, bool	bConst) : base(native, bConst)
		{
		}


	
		void Destructor()
		{
			
		}

		/// <summary>
		/// The finally block makes sure base.Dispose(true) runs even if the Destructor hook throws;
		/// disposing false skips the hook.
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
