/*
 * Wraps a native texture object. It handles attaching the texture to a render window context,
 * creating 1D, 2D and 3D textures either from sizes or from a pixel buffer object, downloading the
 * contents into a pixel buffer object, and querying data type and formats. Each method downcasts
 * m_instance to the native texture type and throws ApplicationException if that fails. Wrapper
 * arguments such as a render window or pbo are downcast first, so a wrong argument type throws
 * before this object is checked. Native object results come back inside new managed wrappers, and
 * the static IsSupported needs only a render window.
 */
using System;
using System.Runtime.InteropServices;
using System.Security;

namespace vtk
{
    //----------------------------------------------------------------------------
    public class vtkTextureObject : vtkObject
    {
        //----------------------------------------------------------------------------
        public String GetClassName()
        {
            IntPtr ret =  m_instance;
            unsafe
            {
                // The pointer is checked against the native texture type; any other native type
                // throws here.
                global::vtkTextureObject* inst = Module1.vtkTextureObject_SafeDownCast((global::vtkObjectBase*)ret.ToPointer());
                if (inst == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // The name is read from the native object through the vtkObjectBase entry, and
                // then copied by PtrToStringAnsi, which gives null for a zero pointer.
                sbyte* ret_tmp = Module1.vtkObjectBase_GetClassName((global::vtkObjectBase*)inst);
                IntPtr __retval = new IntPtr(ret_tmp);
                return Marshal.PtrToStringAnsi(__retval);
            }
        }

        //----------------------------------------------------------------------------
        public vtkTextureObject NewInstance()
        {
            IntPtr ret =  m_instance;
            unsafe
            {
                global::vtkTextureObject* inst = Module1.vtkTextureObject_SafeDownCast((global::vtkObjectBase*)ret.ToPointer());
                if (inst == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // Creates another native texture object of the same type, and this one is left
                // unchanged.
                global::vtkTextureObject* ret_tmp = Module1.vtkTextureObject_NewInstance_22( inst);
                IntPtr __retval = new IntPtr(ret_tmp);
                // The result gets its own wrapper and lifetime, separate from this object.
                vtkTextureObject __result_wrapped = new vtkTextureObject(__retval, false);
                return __result_wrapped;
            }
        }

        //----------------------------------------------------------------------------
        public static vtkTextureObject SafeDownCast(vtkObject o)
        {
            // o must be non-null, because its native pointer is read before any check.
            IntPtr __o = o.GetNativePointer();
            unsafe
            {
                // A pointer that is not a native vtkObject throws here, before the texture
                // downcast is tried.
                global::vtkObject* inst = Module1.vtkObject_SafeDownCast((global::vtkObjectBase*)__o.ToPointer());
                if (inst == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // The texture-specific downcast runs on the already checked vtkObject pointer.
                global::vtkTextureObject* ret_tmp = Module1.vtkTextureObject_SafeDownCast((global::vtkObjectBase*)inst);
                IntPtr __retval = new IntPtr(ret_tmp);
                vtkTextureObject __result_wrapped = new vtkTextureObject(__retval, false);
                return __result_wrapped;
            }
        }

        //----------------------------------------------------------------------------
        public void SetContext(vtkRenderWindow arg0)
        {
            // arg0 must be non-null, because its pointer is read before either downcast.
            IntPtr __arg0 = arg0.GetNativePointer();
            IntPtr ret =  m_instance;
            unsafe
            {
                // Throws if arg0 does not hold a native render window, before this texture's
                // pointer is checked.
                global::vtkRenderWindow* arg0_inst = Module1.vtkRenderWindow_SafeDownCast((global::vtkObjectBase*)__arg0.ToPointer());
                if (arg0_inst == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                global::vtkTextureObject* inst = Module1.vtkTextureObject_SafeDownCast((global::vtkObjectBase*)ret.ToPointer());
                if (inst == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // Only the native pointer is handed over, and the managed arg0 is not kept.
                // GetContext therefore builds a new wrapper rather than returning arg0 itself.
                Module1.vtkTextureObject_SetContext_23( inst,  arg0_inst);
            }
        }

        //----------------------------------------------------------------------------
        public vtkRenderWindow GetContext()
        {
            IntPtr ret =  m_instance;
            unsafe
            {
                global::vtkTextureObject* inst = Module1.vtkTextureObject_SafeDownCast((global::vtkObjectBase*)ret.ToPointer());
                if (inst == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // Native code returns the context pointer it holds for this texture.
                global::vtkRenderWindow* ret_tmp = Module1.vtkTextureObject_GetContext_24( inst);
                IntPtr __retval = new IntPtr(ret_tmp);
                // Each call wraps that pointer in a fresh vtkRenderWindow, so reference comparison
                // with arg0 fails even for the same native window; compare the native pointers
                // instead.
                vtkRenderWindow __result_wrapped = new vtkRenderWindow(__retval, false);
                return __result_wrapped;
            }
        }

        //----------------------------------------------------------------------------
        public void Bind()
        {
            IntPtr ret =  m_instance;
            unsafe
            {
                global::vtkTextureObject* inst = Module1.vtkTextureObject_SafeDownCast((global::vtkObjectBase*)ret.ToPointer());
                if (inst == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // Bind, UnBind and IsBound each forward directly to native code, and the bound
                // state lives only on the native side.
                Module1.vtkTextureObject_Bind_25( inst);
            }
        }

        //----------------------------------------------------------------------------
        public void UnBind()
        {
            IntPtr ret =  m_instance;
            unsafe
            {
                global::vtkTextureObject* inst = Module1.vtkTextureObject_SafeDownCast((global::vtkObjectBase*)ret.ToPointer());
                if (inst == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // Forwards to the native unbind entry; no managed flag is cleared because none is
                // kept.
                Module1.vtkTextureObject_UnBind_26( inst);
            }
        }

        //----------------------------------------------------------------------------
        [return: MarshalAs(UnmanagedType.U1)]
        public bool IsBound()
        {
            IntPtr ret =  m_instance;
            unsafe
            {
                global::vtkTextureObject* inst = Module1.vtkTextureObject_SafeDownCast((global::vtkObjectBase*)ret.ToPointer());
                if (inst == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // The native bool is returned unchanged; the cast on the next line has no effect.
                bool ret_tmp =  Module1.vtkTextureObject_IsBound_27( inst);
                bool __retval = (bool)(ret_tmp);
                return __retval;
            }
        }

        //----------------------------------------------------------------------------
        ///<summary>
        /// Calling SendParameters can be optionally used to force sending
        /// texture parameters when a new texture is created. If you don't call
        /// this function, they will be sent by Render() whatever happens.
        ///</summary>
        public void SendParameters()
        {
            // Like every method here, this starts from m_instance and the texture downcast.
            IntPtr ret =  m_instance;
            unsafe
            {
                global::vtkTextureObject* inst = Module1.vtkTextureObject_SafeDownCast((global::vtkObjectBase*)ret.ToPointer());
                if (inst == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // Forwards directly to the native entry with no arguments beyond this texture.
                Module1.vtkTextureObject_SendParameters_28( inst);
            }
        }

        //----------------------------------------------------------------------------
        ///<summary>
        /// Create a 1D texture using data within the PBO.
        /// Set numComps to 1 to create a LUMINANCE texture.
        /// Set numComps to 2 to create a LUMINANCE_ALPHA texture.
        /// Set numComps to 3 to create a RGB texture.
        /// Set numComps to 4 to create a RGBA texture.
        /// Set shaderSupportsTextureInt to 1 if the fragment shader supports
        /// texture int.
        ///</summary>
        [return: MarshalAs(UnmanagedType.U1)]
        public bool Create1D(int numComps, vtkPixelBufferObject pbo, [MarshalAs(UnmanagedType.U1)] bool shaderSupportsTextureInt)
        {
            // pbo must be non-null, because its native pointer is read before any check.
            IntPtr __pbo = pbo.GetNativePointer();
            IntPtr ret =  m_instance;
            unsafe
            {
                // A wrapper that does not hold a native pixel buffer object throws here, before
                // the texture pointer is checked.
                global::vtkPixelBufferObject* pbo_inst = Module1.vtkPixelBufferObject_SafeDownCast((global::vtkObjectBase*)__pbo.ToPointer());
                if (pbo_inst == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                global::vtkTextureObject* inst = Module1.vtkTextureObject_SafeDownCast((global::vtkObjectBase*)ret.ToPointer());
                if (inst == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                
                // numComps and shaderSupportsTextureInt pass through unchanged, and the native
                // bool result is returned as is.
                bool ret_tmp =  Module1.vtkTextureObject_Create1D_29( inst, numComps,  pbo_inst, shaderSupportsTextureInt);
                bool __retval = (bool)(ret_tmp);
                return __retval;
            }
        }

        //----------------------------------------------------------------------------
        [return: MarshalAs(UnmanagedType.U1)]
        public bool Create2D( uint width, uint height, int numComps, int arg3, [MarshalAs(UnmanagedType.U1)] bool shaderSupportsTextureInt)
        {
            // This overload and the pbo overload call separate native entries and differ only in the
            // fourth argument. Here arg3 is passed through unchanged.
            IntPtr ret =  m_instance;
            unsafe
            {
                global::vtkTextureObject* inst = Module1.vtkTextureObject_SafeDownCast((global::vtkObjectBase*)ret.ToPointer());
                if (inst == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                
                
                // width, height, numComps, arg3 and the flag are forwarded in order, and the
                // native bool is returned unchanged.
                bool ret_tmp =  Module1.vtkTextureObject_Create2D_30( inst, width, height, numComps, arg3, shaderSupportsTextureInt);
                bool __retval = (bool)(ret_tmp);
                return __retval;
            }
        }

        //----------------------------------------------------------------------------
        [return: MarshalAs(UnmanagedType.U1)]
        public bool Create2D( uint width, uint height, int numComps, vtkPixelBufferObject pbo, [MarshalAs(UnmanagedType.U1)] bool shaderSupportsTextureInt)
        {
            // pbo must be non-null, because its pointer is read first.
            IntPtr __pbo = pbo.GetNativePointer();
            IntPtr ret =  m_instance;
            unsafe
            {
                global::vtkPixelBufferObject* pbo_inst = Module1.vtkPixelBufferObject_SafeDownCast((global::vtkObjectBase*)__pbo.ToPointer());
                if (pbo_inst == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                global::vtkTextureObject* inst = Module1.vtkTextureObject_SafeDownCast((global::vtkObjectBase*)ret.ToPointer());
                if (inst == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                
                
                // Passes the native pbo pointer in the fourth position to the native entry for
                // this overload, and returns its bool result unchanged.
                bool ret_tmp =  Module1.vtkTextureObject_Create2D_31( inst, width, height, numComps,  pbo_inst, shaderSupportsTextureInt);
                bool __retval = (bool)(ret_tmp);
                return __retval;
            }
        }

        //----------------------------------------------------------------------------
        [return: MarshalAs(UnmanagedType.U1)]
        public bool Create3D( uint width, uint height, uint depth, int numComps, int arg4, [MarshalAs(UnmanagedType.U1)] bool shaderSupportsTextureInt)
        {
            // The 3D sized overload has the same shape as the 2D one, with depth added after
            // height.
            IntPtr ret =  m_instance;
            unsafe
            {
                global::vtkTextureObject* inst = Module1.vtkTextureObject_SafeDownCast((global::vtkObjectBase*)ret.ToPointer());
                if (inst == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                
                
                // arg4 sits in the same slot after numComps that arg3 occupies in the 2D overload,
                // and is passed through unchanged.
                bool ret_tmp =  Module1.vtkTextureObject_Create3D_32( inst, width, height, depth, numComps, arg4, shaderSupportsTextureInt);
                bool __retval = (bool)(ret_tmp);
                return __retval;
            }
        }

        //----------------------------------------------------------------------------
        [return: MarshalAs(UnmanagedType.U1)]
        public bool Create3D( uint width, uint height, uint depth, int numComps, vtkPixelBufferObject pbo, [MarshalAs(UnmanagedType.U1)] bool shaderSupportsTextureInt)
        {
            // pbo must be non-null, and its downcast runs before this texture's.
            IntPtr __pbo = pbo.GetNativePointer();
            IntPtr ret =  m_instance;
            unsafe
            {
                global::vtkPixelBufferObject* pbo_inst = Module1.vtkPixelBufferObject_SafeDownCast((global::vtkObjectBase*)__pbo.ToPointer());
                if (pbo_inst == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                global::vtkTextureObject* inst = Module1.vtkTextureObject_SafeDownCast((global::vtkObjectBase*)ret.ToPointer());
                if (inst == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                
                
                // Uses the native entry for the 3D pbo overload; width, height, depth and numComps
                // come before the pbo pointer.
                bool ret_tmp =  Module1.vtkTextureObject_Create3D_33( inst, width, height, depth, numComps,  pbo_inst, shaderSupportsTextureInt);
                bool __retval = (bool)(ret_tmp);
                return __retval;
            }
        }

        //----------------------------------------------------------------------------
        ///<summary>
        /// Download texture into a PBO.
        ///</summary>
        public vtkPixelBufferObject Download()
        {
            IntPtr ret =  m_instance;
            unsafe
            {
                global::vtkTextureObject* inst = Module1.vtkTextureObject_SafeDownCast((global::vtkObjectBase*)ret.ToPointer());
                if (inst == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // The native pointer returned here is not checked for null before it is wrapped.
                global::vtkPixelBufferObject* ret_tmp = Module1.vtkTextureObject_Download_34( inst);
                IntPtr __retval = new IntPtr(ret_tmp);
                // A new vtkPixelBufferObject wrapper is built on each call, so repeated downloads
                // give separate managed objects.
                vtkPixelBufferObject __result_wrapped = new vtkPixelBufferObject(__retval, false);
                return __result_wrapped;
            }
        }

        //----------------------------------------------------------------------------
        public int GetDataType()
        {
            IntPtr ret =  m_instance;
            unsafe
            {
                global::vtkTextureObject* inst = Module1.vtkTextureObject_SafeDownCast((global::vtkObjectBase*)ret.ToPointer());
                if (inst == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // The data type comes back as the native int, with no managed mapping to a named
                // type.
                int ret_tmp =  Module1.vtkTextureObject_GetDataType_35( inst);
                int __retval = (int)(ret_tmp);
                return __retval;
            }
        }

        //----------------------------------------------------------------------------
        public int GetInternalFormat(int arg0, int numComps, [MarshalAs(UnmanagedType.U1)] bool shaderSupportsTextureInt)
        {
            IntPtr ret =  m_instance;
            unsafe
            {
                global::vtkTextureObject* inst = Module1.vtkTextureObject_SafeDownCast((global::vtkObjectBase*)ret.ToPointer());
                if (inst == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // arg0, numComps and the flag pass straight through, and the int result is
                // returned as given.
                int ret_tmp =  Module1.vtkTextureObject_GetInternalFormat_36( inst, arg0, numComps, shaderSupportsTextureInt);
                int __retval = (int)(ret_tmp);
                return __retval;
            }
        }

        //----------------------------------------------------------------------------
        public int GetFormat(int arg0, int numComps, [MarshalAs(UnmanagedType.U1)] bool shaderSupportsTextureInt)
        {
            IntPtr ret =  m_instance;
            unsafe
            {
                global::vtkTextureObject* inst = Module1.vtkTextureObject_SafeDownCast((global::vtkObjectBase*)ret.ToPointer());
                if (inst == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // Takes the same arguments as GetInternalFormat but goes to a separate native
                // query.
                int ret_tmp =  Module1.vtkTextureObject_GetFormat_37( inst, arg0, numComps, shaderSupportsTextureInt);
                int __retval = (int)(ret_tmp);
                return __retval;
            }
        }

        //----------------------------------------------------------------------------
        [return: MarshalAs(UnmanagedType.U1)]
        public static bool IsSupported(vtkRenderWindow renWin)
        {
            // Because the method is static, no m_instance is read, so it can be called before any
            // texture exists; renWin must still be non-null.
            IntPtr __renWin = renWin.GetNativePointer();
            unsafe
            {
                global::vtkRenderWindow* renWin_inst = Module1.vtkRenderWindow_SafeDownCast((global::vtkObjectBase*)__renWin.ToPointer());
                if (renWin_inst == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // Only the render window's native pointer is passed, and the native bool is
                // returned unchanged.
                bool ret_tmp =  Module1.vtkTextureObject_IsSupported_38( renWin_inst);
                bool __retval = (bool)(ret_tmp);
                return __retval;
            }
        }

        //----------------------------------------------------------------------------
        public vtkTextureObject() : base(false)
        {
            // __created records whether the native texture was created and attached, so the
            // finally block knows whether to clean up.
            bool __created = false;
            try
            {
                unsafe
                {
                    // base(false) created nothing, so the native texture is made here and stored
                    // by SetNativePointer for later reads of m_instance.
                    IntPtr __ptr = new IntPtr(Module1.vtkTextureObject_New());
                    SetNativePointer(__ptr);
                }
                __created = true;
            }
            finally
            {
                // Runs only if creation or attachment threw; the exception still reaches the
                // caller after the base dispose.
                if( !__created)
                    base.Dispose(true);
            }
        }

        //----------------------------------------------------------------------------
        public vtkTextureObject([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
        {
        }
        
        //----------------------------------------------------------------------------
        public vtkTextureObject(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
        {
        }
#region Functions
        void __RegisterDerivedClasses()
        {
        }
#endregion


        //----------------------------------------------------------------------------
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
        {
            // When disposing, __RegisterDerivedClasses runs first, and the base release follows in
            // finally so it happens even if that call throws.
            if(disposing)
            {
                try
                {
                    {
                        // Called only on the disposing path, never on the finalizer path.
                        __RegisterDerivedClasses();
                    }
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The finalizer path skips __RegisterDerivedClasses and hands straight to the base
                // class with false.
                base.Dispose(false);
            }
        }
    }
}
