/*
 * Wraps a native particle reader in a managed vtkPolyDataAlgorithm subclass. Each instance method
 * first resolves the pointer held in m_instance through Module1.afe and throws
 * ApplicationException if that gives zero. Only then does it make a single forwarding call. Ints
 * come back unchanged, char pointers become managed strings, and object pointers become new
 * wrapper objects. The parameterless constructor creates the native object and registers it with
 * SetNativePointer. Dispose runs the local Destructor hook before handing off to the base.
 */
namespace vtk
{
	public class vtkParticleReader : vtkPolyDataAlgorithm
	{
		public  string GetClassName()
		{
			unsafe
			{
				nint	local1 = 0;
				sbyte*	local2 = null;
				global::vtkParticleReader*	local3 = null;
				// The pointer is resolved again on every call rather than cached, so each method
				// works from whatever m_instance holds at that moment.
				local3 = global::Module1.afe((global::vtkObjectBase*) m_instance.ToPointer());
				if(0 == (nint)local3)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				local2 = global::Module1.ma((global::vtkObjectBase*)local3);
				local1 = new System.IntPtr(local2);
				// Copies the NUL-terminated ANSI text at the returned pointer into a new managed
				// string. The native buffer is not freed here, and a zero pointer gives null.
				return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(local1);
			}
		}

		public  vtkParticleReader	NewInstance()
		{
			unsafe
			{
				nint	local1 = 0;
				global::vtkParticleReader*	local2 = null;
				global::vtkParticleReader*	local3 = null;
				local3 = global::Module1.afe((global::vtkObjectBase*) m_instance.ToPointer());
				if(0 == (nint)local3)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				// The returned pointer is wrapped through the (IntPtr, bool) constructor with
				// bConst false, so the wrapper itself allocates no second native object.
				local2 = global::Module1.aff(local3);
				local1 = new System.IntPtr(local2);
				return new vtkParticleReader(local1, false);
			}
		}

		/// <summary>
		/// A null o throws NullReferenceException at GetNativePointer before any native call is
		/// made. The two zero checks behave differently: a zero from the first call throws, and
		/// only a zero from afe returns null.
		/// </summary>
		public static  vtkParticleReader	SafeDownCast(vtkObject	o)
		{
			unsafe
			{
				global::vtkObject*	local1 = null;
				nint	local2 = 0;
				global::vtkParticleReader*	local3 = null;
				global::vtkParticleReader*	local4 = null;
				// The pointer of o is only reinterpreted here. The call below does the real check,
				// and a zero result returns null.
				local4 = (global::vtkParticleReader*)  o.GetNativePointer().ToPointer();
				local1 = global::Module1.mc((global::vtkObjectBase*)local4);
				if(0 == (nint)local1)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				local3 = global::Module1.afe((global::vtkObjectBase*)  local1);
				if(0 == (nint)local3)
				{
					return null;
				}
				local2 = new System.IntPtr(local3);
				return new vtkParticleReader(local2, false);
			}
		}

		/// <summary>
		/// No value crosses the boundary: the argument-free native call alone sets the order, and
		/// nothing is recorded on the managed side.
		/// </summary>
		public  void	SetDataByteOrderToBigEndian()
		{
			unsafe
			{
				global::vtkParticleReader*	local1 = null;
				local1 = global::Module1.afe((global::vtkObjectBase*) m_instance.ToPointer());
				if(0 == (nint)local1)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				global::Module1.afn(local1);
			}
		}

		/// <summary>
		/// Counterpart of SetDataByteOrderToBigEndian, forwarding to afo instead of afn.
		/// </summary>
		public  void	SetDataByteOrderToLittleEndian()
		{
			unsafe
			{
				global::vtkParticleReader*	local1 = null;
				local1 = global::Module1.afe((global::vtkObjectBase*) m_instance.ToPointer());
				if(0 == (nint)local1)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				global::Module1.afo(local1);
			}
		}

		public  int	GetDataByteOrder()
		{
			unsafe
			{
				global::vtkParticleReader*	local1 = null;
				int	local2 = 0;
				local1 = global::Module1.afe((global::vtkObjectBase*) m_instance.ToPointer());
				if(0 == (nint)local1)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				// The int comes straight from afp with no mapping, so the meaning of each value is
				// settled on the native side.
				local2 = global::Module1.afp(local1);
				return local2;
			}
		}

		public  void	SetDataByteOrder(int	 arg0)
		{
			unsafe
			{
				global::vtkParticleReader*	local1 = null;
				local1 = global::Module1.afe((global::vtkObjectBase*) m_instance.ToPointer());
				if(0 == (nint)local1)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				// arg0 is passed through without any range check, so every int value reaches afq.
				global::Module1.afq(local1, (int)arg0);
			}
		}

		public  string GetDataByteOrderAsString()
		{
			unsafe
			{
				nint	local1 = 0;
				sbyte*	local2 = null;
				global::vtkParticleReader*	local3 = null;
				local3 = global::Module1.afe((global::vtkObjectBase*) m_instance.ToPointer());
				if(0 == (nint)local3)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				local2 = global::Module1.afr(local3);
				local1 = new System.IntPtr(local2);
				// Same copy as GetClassName: the native text is duplicated into managed memory and
				// not released, and a zero pointer gives null.
				return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(local1);
			}
		}

		public  int	GetSwapBytes()
		{
			unsafe
			{
				global::vtkParticleReader*	local1 = null;
				int	local2 = 0;
				local1 = global::Module1.afe((global::vtkObjectBase*) m_instance.ToPointer());
				if(0 == (nint)local1)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				// Returned straight from afg without conversion; no managed state is involved.
				local2 = global::Module1.afg(local1);
				return local2;
			}
		}

		/// <summary>
		/// This method, the two file-type setters after it and the two data-type setters below all
		/// share one shape: resolve, check, then a single argument-free native call (afh through
		/// afl).
		/// </summary>
		public  void	SetFileTypeToUnknown()
		{
			unsafe
			{
				global::vtkParticleReader*	local1 = null;
				local1 = global::Module1.afe((global::vtkObjectBase*) m_instance.ToPointer());
				if(0 == (nint)local1)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				global::Module1.afh(local1);
			}
		}

		public  void	SetFileTypeToText()
		{
			unsafe
			{
				global::vtkParticleReader*	local1 = null;
				local1 = global::Module1.afe((global::vtkObjectBase*) m_instance.ToPointer());
				if(0 == (nint)local1)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				global::Module1.afi(local1);
			}
		}

		public  void	SetFileTypeToBinary()
		{
			unsafe
			{
				global::vtkParticleReader*	local1 = null;
				local1 = global::Module1.afe((global::vtkObjectBase*) m_instance.ToPointer());
				if(0 == (nint)local1)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				global::Module1.afj(local1);
			}
		}

		public  void	SetDataTypeToFloat()
		{
			unsafe
			{
				global::vtkParticleReader*	local1 = null;
				local1 = global::Module1.afe((global::vtkObjectBase*) m_instance.ToPointer());
				if(0 == (nint)local1)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				global::Module1.afk(local1);
			}
		}

		public  void	SetDataTypeToDouble()
		{
			unsafe
			{
				global::vtkParticleReader*	local1 = null;
				local1 = global::Module1.afe((global::vtkObjectBase*) m_instance.ToPointer());
				if(0 == (nint)local1)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				global::Module1.afl(local1);
			}
		}

		/// <summary>
		/// local2 becomes true only after SetNativePointer returns. If afm or SetNativePointer
		/// throws, the finally block sees the flag still false and disposes the base before the
		/// exception leaves the constructor.
		/// </summary>
		public unsafe vtkParticleReader() : base((bool)false)
		{
			bool	local2 = false;
			try
			{
				nint	local1 = System.IntPtr.Zero;
				local1 = new System.IntPtr((void*)global::Module1.afm());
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

		public vtkParticleReader(bool	donothing) : base(donothing)
		{
		}

		/// <summary>
		/// Wraps an existing native pointer and creates none; NewInstance and SafeDownCast build
		/// their results this way.
		/// </summary>
		public vtkParticleReader(System.IntPtr	native, bool	bConst) : base(native, bConst)
		{
		}


	
		void Destructor()
		{
			
		}

		/// <summary>
		/// With disposing true, the Destructor hook runs first, and the finally block makes sure
		/// base.Dispose(true) still runs if the hook throws. With disposing false, the hook is
		/// skipped and only the base is called.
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
