/*
 * Managed wrapper over a native XML reader derived from vtkAlgorithm. Every method resolves
 * m_instance through Module1.asq, throws ApplicationException on zero, and forwards one call.
 * Besides output access, it exposes point and cell array selection. Counts and names are read by
 * index, while statuses are read and set by array name. Each name is copied to unmanaged ANSI
 * memory that lives only for the duration of the native call. The default constructor takes its
 * native object from the pointer Module1.mb returns.
 */
namespace vtk
{
	public class vtkXMLReader : vtkAlgorithm
	{
		public  string GetClassName()
		{
			unsafe
			{
				nint	local1 = 0;
				sbyte*	local2 = null;
				global::vtkXMLReader*	local3 = null;
				local3 = global::Module1.asq((global::vtkObjectBase*) m_instance.ToPointer());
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

		public  vtkXMLReader	NewInstance()
		{
			unsafe
			{
				nint	local1 = 0;
				global::vtkXMLReader*	local2 = null;
				global::vtkXMLReader*	local3 = null;
				local3 = global::Module1.asq((global::vtkObjectBase*) m_instance.ToPointer());
				if(0 == (nint)local3)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				// The asr result is wrapped with bConst false, so the wrapper creates no native
				// object of its own.
				local2 = global::Module1.asr(local3);
				local1 = new System.IntPtr(local2);
				return new vtkXMLReader(local1, false);
			}
		}

		public  vtkDataSet	GetOutputAsDataSet(int	index)
		{
			unsafe
			{
				nint	local1 = 0;
				global::vtkXMLReader*	local2 = null;
				global::vtkDataSet*	local3 = null;
				global::vtkXMLReader*	local4 = null;
				local4 = global::Module1.asq((global::vtkObjectBase*) m_instance.ToPointer());
				if(0 == (nint)local4)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				// index goes unchanged to the one-argument ast overload. The result is wrapped as
				// a vtkDataSet, and a new managed object is made on every call.
				local3 = global::Module1.ast(local4, (int)index);
				local1 = new System.IntPtr(local3);
				return new vtkDataSet(local1, false);
			}
		}

		public  vtkDataSet	GetOutputAsDataSet()
		{
			unsafe
			{
				nint	local1 = 0;
				global::vtkXMLReader*	local2 = null;
				global::vtkDataSet*	local3 = null;
				local2 = global::Module1.asq((global::vtkObjectBase*) m_instance.ToPointer());
				if(0 == (nint)local2)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				// Uses the argument-free ast overload.
				local3 = global::Module1.ast(local2);
				local1 = new System.IntPtr(local3);
				return new vtkDataSet(local1, false);
			}
		}

		public  int	GetNumberOfPointArrays()
		{
			unsafe
			{
				global::vtkXMLReader*	local1 = null;
				int	local2 = 0;
				local1 = global::Module1.asq((global::vtkObjectBase*) m_instance.ToPointer());
				if(0 == (nint)local1)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				// Counts come straight from asu here and asv for cells, with no caching, so they
				// reflect the native state at the moment of the call.
				local2 = global::Module1.asu(local1);
				return local2;
			}
		}

		public  int	GetNumberOfCellArrays()
		{
			unsafe
			{
				global::vtkXMLReader*	local1 = null;
				int	local2 = 0;
				local1 = global::Module1.asq((global::vtkObjectBase*) m_instance.ToPointer());
				if(0 == (nint)local1)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				local2 = global::Module1.asv(local1);
				return local2;
			}
		}

		public  string GetPointArrayName(int	 index)
		{
			unsafe
			{
				nint	local1 = 0;
				sbyte*	local2 = null;
				global::vtkXMLReader*	local3 = null;
				global::vtkXMLReader*	local4 = null;
				local4 = global::Module1.asq((global::vtkObjectBase*) m_instance.ToPointer());
				if(0 == (nint)local4)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				// index is not checked here. The pointer returned by asw is copied into a managed
				// string, and a zero pointer gives null.
				local2 = global::Module1.asw(local4, (int)index);
				local1 = new System.IntPtr(local2);
				return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(local1);
			}
		}

		public  string GetCellArrayName(int	 index)
		{
			unsafe
			{
				nint	local1 = 0;
				sbyte*	local2 = null;
				global::vtkXMLReader*	local3 = null;
				global::vtkXMLReader*	local4 = null;
				local4 = global::Module1.asq((global::vtkObjectBase*) m_instance.ToPointer());
				if(0 == (nint)local4)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				// Cell counterpart of GetPointArrayName, forwarding to asx with the same string
				// copy.
				local2 = global::Module1.asx(local4, (int)index);
				local1 = new System.IntPtr(local2);
				return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(local1);
			}
		}

		public  int	GetPointArrayStatus(string	 name)
		{
			unsafe
			{
				global::vtkXMLReader*	local1 = null;
				sbyte*	local2 = null;
				int	local3 = 0;
				nint	local4 = 0;
				global::vtkXMLReader*	local5 = null;
				// The name is copied to a NUL-terminated ANSI buffer in unmanaged memory. For
				// example, "Pressure" takes 9 bytes: 8 characters plus the terminator. A null name
				// gives a zero pointer, which is passed to the native call, and FreeHGlobal then
				// does nothing.
				System.IntPtr	local6 = System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(name);
				local2 = (sbyte*) local6.ToPointer();
				local5 = global::Module1.asq((global::vtkObjectBase*) m_instance.ToPointer());
				if(0 == (nint)local5)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				local3 = global::Module1.asy(local5, (sbyte*)local2);
				local4 = new System.IntPtr(local2);
				// The buffer is freed right after asy returns, so the native side can use the name
				// only during the call.
				System.Runtime.InteropServices.Marshal.FreeHGlobal(local4);
				return local3;
			}
		}

		/// <summary>
		/// Same marshalling and buffer lifetime as GetPointArrayStatus, forwarding to asz.
		/// </summary>
		public  int	GetCellArrayStatus(string	 name)
		{
			unsafe
			{
				global::vtkXMLReader*	local1 = null;
				sbyte*	local2 = null;
				int	local3 = 0;
				nint	local4 = 0;
				global::vtkXMLReader*	local5 = null;
				System.IntPtr	local6 = System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(name);
				local2 = (sbyte*) local6.ToPointer();
				local5 = global::Module1.asq((global::vtkObjectBase*) m_instance.ToPointer());
				if(0 == (nint)local5)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				local3 = global::Module1.asz(local5, (sbyte*)local2);
				local4 = new System.IntPtr(local2);
				System.Runtime.InteropServices.Marshal.FreeHGlobal(local4);
				return local3;
			}
		}

		public  void	SetPointArrayStatus(string	 name, int	 status)
		{
			unsafe
			{
				global::vtkXMLReader*	local1 = null;
				sbyte*	local2 = null;
				global::vtkXMLReader*	local3 = null;
				nint	local4 = 0;
				global::vtkXMLReader*	local5 = null;
				System.IntPtr	local6 = System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(name);
				local2 = (sbyte*) local6.ToPointer();
				local5 = global::Module1.asq((global::vtkObjectBase*) m_instance.ToPointer());
				if(0 == (nint)local5)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				// status is passed as given, with no check of its value, together with the
				// temporary name buffer, which is released once ata returns.
				global::Module1.ata(local5, (sbyte*)local2, (int)status);
				local4 = new System.IntPtr(local2);
				System.Runtime.InteropServices.Marshal.FreeHGlobal(local4);
			}
		}

		public  void	SetCellArrayStatus(string	 name, int	 status)
		{
			unsafe
			{
				global::vtkXMLReader*	local1 = null;
				sbyte*	local2 = null;
				global::vtkXMLReader*	local3 = null;
				nint	local4 = 0;
				global::vtkXMLReader*	local5 = null;
				System.IntPtr	local6 = System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(name);
				local2 = (sbyte*) local6.ToPointer();
				local5 = global::Module1.asq((global::vtkObjectBase*) m_instance.ToPointer());
				if(0 == (nint)local5)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				// Cell counterpart using atb; the name buffer is freed right after the call, as in
				// SetPointArrayStatus.
				global::Module1.atb(local5, (sbyte*)local2, (int)status);
				local4 = new System.IntPtr(local2);
				System.Runtime.InteropServices.Marshal.FreeHGlobal(local4);
			}
		}

		public unsafe vtkXMLReader() : base((bool)false)
		{
			bool	local2 = false;
			try
			{
				nint	local1 = System.IntPtr.Zero;
				// If this call or SetNativePointer throws, local2 stays false and the finally
				// block disposes the base.
				local1 = new System.IntPtr((void*)global::Module1.mb());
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

		public vtkXMLReader(bool	donothing) : base(donothing)
		{
		}

		public vtkXMLReader(System.IntPtr	native, bool	bConst) : base(native, bConst)
		{
		}


	
		void Destructor()
		{
			
		}

		/// <summary>
		/// The finally block makes sure base.Dispose(true) runs even if the Destructor hook throws;
		/// disposing false goes straight to the base.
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
