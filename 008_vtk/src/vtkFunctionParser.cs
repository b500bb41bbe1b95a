/*
 * Wraps a native function parser. Callers set a function string, assign scalar or vector variables
 * by index or by name, ask whether the result is scalar or vector, read results and clear
 * variables. Every member resolves m_instance through Module1.ajo and throws ApplicationException
 * on null. Each string argument goes to native code as a temporary ANSI copy in unmanaged memory,
 * freed right after the native call. Native strings and three-component vectors are copied into
 * managed strings and arrays before returning. Index and name overloads share one Module1 name
 * (ajy, ajz, ajr, ajs), picked by argument type.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
    public class vtkFunctionParser : vtkObject
    {
        public unsafe string GetClassName()
        {
            global::System.IntPtr __intPtr;
            // Every member repeats this resolve-and-check step, so no native call ever receives a
            // null parser pointer.
            global::vtkFunctionParser* value = (global::vtkFunctionParser*) Module1.ajo ( (global::vtkObjectBase*) this.m_instance.ToPointer ( ) );
            bool hasPtr = value != null;
            if (! hasPtr)
            {
                throw new System.ApplicationException ( "Could not downcast pointer to native class." );
            }
            sbyte* __ptr = Module1.wg ( (global::vtkObjectBase*) value );
            __intPtr = new global::System.IntPtr ( (void*) __ptr );
            // The class name is copied into a managed string, so the caller never holds a pointer
            // into native memory.
            return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi ( __intPtr );
        }
        
        public unsafe vtkFunctionParser NewInstance ()
        {
            global::System.IntPtr __intPtr;
            global::vtkFunctionParser* value = (global::vtkFunctionParser*) Module1.ajo ( (global::vtkObjectBase*) this.m_instance.ToPointer ( ) );
            bool hasPtr = value != null;
            if (! hasPtr)
            {
                throw new System.ApplicationException ( "Could not downcast pointer to native class." );
            }
            global::vtkFunctionParser* __ret = Module1.ajp ( (global::vtkFunctionParser*) value );
            __intPtr = new global::System.IntPtr ( (void*) __ret );
            // Each call wraps the returned pointer in a new managed object with bConst false.
            return new global::vtk.vtkFunctionParser ( __intPtr, false );
        }
        
        public static unsafe vtkFunctionParser SafeDownCast (vtkObject o)
        {
            global::System.IntPtr __intPtr;
            // o must not be null. A null from Module1.xc throws here, before the parser-specific
            // step below.
            global::vtkObject* value = (global::vtkObject*) Module1.xc ( (global::vtkObjectBase*) o.GetNativePointer ( ).ToPointer ( ) );
            bool hasPtr = value != null;
            if (! hasPtr)
            {
                throw new System.ApplicationException ( "Could not downcast pointer to native class." );
            }
            global::vtkFunctionParser* __ret = Module1.ajo ( (global::vtkObjectBase*) value );
            // A null from Module1.ajo gives a null return rather than an exception, so callers of
            // this SafeDownCast must check the result.
            if (__ret == null)
            {
                return null;
            }
            __intPtr = new global::System.IntPtr ( (void*) __ret );
            return new global::vtk.vtkFunctionParser ( __intPtr, false );
        }
        
        public unsafe void SetFunction (string function)
        {
            global::System.IntPtr decrypted_temp;
            // StringToHGlobalAnsi allocates unmanaged memory holding a null-terminated ANSI copy
            // of function. That memory stays allocated until the FreeHGlobal call at the end of
            // this method.
            decrypted_temp = global::System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi ( @function );
            sbyte* arg0 = (sbyte*) decrypted_temp.ToPointer ( );
            global::System.IntPtr tmp_this = this.m_instance;
            global::vtkFunctionParser* dif = (global::vtkFunctionParser*) Module1.ajo ( (global::vtkObjectBase*) tmp_this.ToPointer ( ) );
            bool difNotNull = dif != null;
            if (! difNotNull)
            {
                throw new System.ApplicationException ( "Could not downcast pointer to native class." );
            }
            // The buffer is freed right after this call, so native code can use arg0 only for the
            // duration of Module1.aju.
            Module1.aju ( (global::vtkFunctionParser*) dif, @arg0 );
            global::System.IntPtr decrypted_temp_0 = new global::System.IntPtr ( (void*) arg0 );
            // A new IntPtr is built over the same arg0 address so FreeHGlobal can release the
            // buffer allocated above.
            global::System.Runtime.InteropServices.Marshal.FreeHGlobal ( decrypted_temp_0 );
        }
        
        public unsafe int IsScalarResult ()
        {
            global::System.IntPtr tmp_this = this.m_instance;
            global::vtkFunctionParser* dif = (global::vtkFunctionParser*) Module1.ajo ( (global::vtkObjectBase*) tmp_this.ToPointer ( ) );
            bool difNotNull = dif != null;
            if (! difNotNull)
            {
                throw new System.ApplicationException ( "Could not downcast pointer to native class." );
            }
            // The int from Module1.ajv is returned as-is, not turned into a bool, so callers
            // compare it themselves.
            global::System.Int32 __ret = Module1.ajv ( (global::vtkFunctionParser*) dif );
            return __ret;
        }
        
        public unsafe int IsVectorResult ()
        {
            global::System.IntPtr tmp_this = this.m_instance;
            global::vtkFunctionParser* dif = (global::vtkFunctionParser*) Module1.ajo ( (global::vtkObjectBase*) tmp_this.ToPointer ( ) );
            bool difNotNull = dif != null;
            if (! difNotNull)
            {
                throw new System.ApplicationException ( "Could not downcast pointer to native class." );
            }
            global::System.Int32 __ret = Module1.ajw ( (global::vtkFunctionParser*) dif );
            return __ret;
        }
        
        public unsafe double GetScalarResult ()
        {
            global::System.IntPtr tmp_this = this.m_instance;
            global::vtkFunctionParser* dif = (global::vtkFunctionParser*) Module1.ajo ( (global::vtkObjectBase*) tmp_this.ToPointer ( ) );
            bool difNotNull = dif != null;
            if (! difNotNull)
            {
                throw new System.ApplicationException ( "Could not downcast pointer to native class." );
            }
            // The double from Module1.ajx is returned by value; no state is kept on the managed
            // side.
            global::System.Double __ret = Module1.ajx ( (global::vtkFunctionParser*) dif );
            return __ret;
        }
        
        public unsafe double[] GetVectorResult ()
        {
            global::System.IntPtr tmp_this = this.m_instance;
            global::vtkFunctionParser* dif = (global::vtkFunctionParser*) Module1.ajo ( (global::vtkObjectBase*) tmp_this.ToPointer ( ) );
            bool difNotNull = dif != null;
            if (! difNotNull)
            {
                throw new System.ApplicationException ( "Could not downcast pointer to native class." );
            }
            // The pointer from Module1.ajq must address at least three consecutive doubles,
            // because the loop below reads three with no length check.
            global::System.IntPtr __ret = new global::System.IntPtr ( (void*) Module1.ajq ( (global::vtkFunctionParser*) dif ) );
            double[] __marshalledRet = new double [3];
            uint i = 0u;
            // The do-while runs exactly three times, for i = 0, 1 and 2. Its byte offset is i * 8
            // because each double takes 8 bytes; for example, i = 2 reads the double that starts
            // 16 bytes past __ret. The managed copy keeps its values even if the native memory
            // changes later.
            do
            {
                __marshalledRet[i] = *(double*) ((int) (i * 8) + (sbyte*) __ret.ToPointer ( ));
                i = i + 1;
            } while (i < 3u);
            return __marshalledRet;
        }
        
        public unsafe void SetScalarVariableValue (int i, double value)
        {
            global::System.IntPtr tmp_this = this.m_instance;
            global::vtkFunctionParser* dif = (global::vtkFunctionParser*) Module1.ajo ( (global::vtkObjectBase*) tmp_this.ToPointer ( ) );
            bool difNotNull = dif != null;
            if (! difNotNull)
            {
                throw new System.ApplicationException ( "Could not downcast pointer to native class." );
            }
            // The index overload passes i straight through with no range check here.
            Module1.ajy ( (global::vtkFunctionParser*) dif, @i, @value );
        }
        
        public unsafe void SetScalarVariableValue (string variableName, double value)
        {
            global::System.IntPtr decrypted_temp;
            // The name becomes an unmanaged ANSI copy that lives only until the FreeHGlobal call
            // at the end of this method.
            decrypted_temp = global::System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi ( @variableName );
            sbyte* arg0 = (sbyte*) decrypted_temp.ToPointer ( );
            global::System.IntPtr tmp_this = this.m_instance;
            global::vtkFunctionParser* dif = (global::vtkFunctionParser*) Module1.ajo ( (global::vtkObjectBase*) tmp_this.ToPointer ( ) );
            bool difNotNull = dif != null;
            if (! difNotNull)
            {
                throw new System.ApplicationException ( "Could not downcast pointer to native class." );
            }
            // This overload shares the Module1.ajy name with the index overload; the sbyte*
            // argument picks the name-based call.
            Module1.ajy ( (global::vtkFunctionParser*) dif, @arg0, @value );
            global::System.IntPtr decrypted_temp_0 = new global::System.IntPtr ( (void*) arg0 );
            // The name buffer is released only after Module1.ajy has returned, so it stays valid
            // for the whole native call.
            global::System.Runtime.InteropServices.Marshal.FreeHGlobal ( decrypted_temp_0 );
        }
        
        public unsafe double GetScalarVariableValue (int i)
        {
            global::System.IntPtr tmp_this = this.m_instance;
            global::vtkFunctionParser* dif = (global::vtkFunctionParser*) Module1.ajo ( (global::vtkObjectBase*) tmp_this.ToPointer ( ) );
            bool difNotNull = dif != null;
            if (! difNotNull)
            {
                throw new System.ApplicationException ( "Could not downcast pointer to native class." );
            }
            // The index goes to Module1.ajz unchanged and the double comes back by value.
            global::System.Double __ret = Module1.ajz ( (global::vtkFunctionParser*) dif, @i );
            return __ret;
        }
        
        public unsafe double GetScalarVariableValue (string variableName)
        {
            global::System.IntPtr decrypted_temp;
            decrypted_temp = global::System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi ( @variableName );
            sbyte* arg0 = (sbyte*) decrypted_temp.ToPointer ( );
            global::System.IntPtr tmp_this = this.m_instance;
            global::vtkFunctionParser* dif = (global::vtkFunctionParser*) Module1.ajo ( (global::vtkObjectBase*) tmp_this.ToPointer ( ) );
            bool difNotNull = dif != null;
            if (! difNotNull)
            {
                throw new System.ApplicationException ( "Could not downcast pointer to native class." );
            }
            // This second IntPtr points at the same arg0 buffer; it only supplies the SByte*
            // argument for Module1.ajz.
            global::System.IntPtr decrypted_temp_0 = new global::System.IntPtr ( (void*) arg0 );
            global::System.Double __ret = Module1.ajz ( (global::vtkFunctionParser*) dif, (global::System.SByte*) decrypted_temp_0.ToPointer ( ));
            global::System.IntPtr decrypted_temp_0_1 = new global::System.IntPtr ( (void*) arg0 );
            // The result is already held in __ret before the name buffer is freed, so freeing it
            // cannot affect the returned value.
            global::System.Runtime.InteropServices.Marshal.FreeHGlobal ( decrypted_temp_0_1 );
            return __ret;
        }
        
        public unsafe void SetVectorVariableValue (int i, double xValue, double yValue, double zValue)
        {
            global::System.IntPtr tmp_this = this.m_instance;
            global::vtkFunctionParser* dif = (global::vtkFunctionParser*) Module1.ajo ( (global::vtkObjectBase*) tmp_this.ToPointer ( ) );
            bool difNotNull = dif != null;
            if (! difNotNull)
            {
                throw new System.ApplicationException ( "Could not downcast pointer to native class." );
            }
            // The three components are passed in x, y, z order after the index.
            Module1.ajr ( (global::vtkFunctionParser*) dif, @i, @xValue, @yValue, @zValue );
        }
        
        public unsafe void SetVectorVariableValue (string variableName, double xValue, double yValue, double zValue)
        {
            global::System.IntPtr decrypted_temp;
            decrypted_temp = global::System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi ( @variableName );
            sbyte* arg0 = (sbyte*) decrypted_temp.ToPointer ( );
            global::System.IntPtr tmp_this = this.m_instance;
            global::vtkFunctionParser* dif = (global::vtkFunctionParser*) Module1.ajo ( (global::vtkObjectBase*) tmp_this.ToPointer ( ) );
            bool difNotNull = dif != null;
            if (! difNotNull)
            {
                throw new System.ApplicationException ( "Could not downcast pointer to native class." );
            }
            // The name-based overload of Module1.ajr uses the same x, y, z order, with the
            // temporary name buffer as its first argument.
            Module1.ajr ( (global::vtkFunctionParser*) dif, @arg0, @xValue, @yValue, @zValue );
            global::System.IntPtr decrypted_temp_0 = new global::System.IntPtr ( (void*) arg0 );
            global::System.Runtime.InteropServices.Marshal.FreeHGlobal ( decrypted_temp_0 );
        }
        
        public unsafe double[] GetVectorVariableValue (int i)
        {
            global::System.IntPtr tmp_this = this.m_instance;
            global::vtkFunctionParser* dif = (global::vtkFunctionParser*) Module1.ajo ( (global::vtkObjectBase*) tmp_this.ToPointer ( ) );
            bool difNotNull = dif != null;
            if (! difNotNull)
            {
                throw new System.ApplicationException ( "Could not downcast pointer to native class." );
            }
            // As in GetVectorResult, the pointer from Module1.ajs must address at least three
            // doubles.
            global::System.IntPtr __ret = new global::System.IntPtr ( (void*) Module1.ajs ( (global::vtkFunctionParser*) dif, @i ) );
            double[] __marshalledRet = new double [3];
            // The counter is named i_0 because i is already the method's parameter.
            uint i_0 = 0u;
            do
            {
                // The same 8-byte stride applies, so i_0 = 1 reads bytes 8 to 15 after __ret.
                __marshalledRet[i_0] = *(double*) ((int) (i_0 * 8) + (sbyte*) __ret.ToPointer ( ));
                i_0 = i_0 + 1;
            } while (i_0 < 3u);
            return __marshalledRet;
        }
        
        public unsafe double[] GetVectorVariableValue (string variableName)
        {
            global::System.IntPtr decrypted_temp;
            decrypted_temp = global::System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi ( @variableName );
            sbyte* arg0 = (sbyte*) decrypted_temp.ToPointer ( );
            global::System.IntPtr tmp_this = this.m_instance;
            global::vtkFunctionParser* dif = (global::vtkFunctionParser*) Module1.ajo ( (global::vtkObjectBase*) tmp_this.ToPointer ( ) );
            bool difNotNull = dif != null;
            if (! difNotNull)
            {
                throw new System.ApplicationException ( "Could not downcast pointer to native class." );
            }
            // The name buffer must stay allocated through this Module1.ajs call, which is why it
            // is freed only after the loop below.
            global::System.IntPtr __ret = new global::System.IntPtr ( (void*) Module1.ajs ( (global::vtkFunctionParser*) dif, (global::System.SByte*) arg0 ) );
            double[] __marshalledRet = new double [3];
            uint i = 0u;
            do
            {
                // All three doubles are copied into the managed array before the method returns.
                __marshalledRet[i] = *(double*) ((int) (i * 8) + (sbyte*) __ret.ToPointer ( ));
                i = i + 1;
            } while (i < 3u);
            global::System.IntPtr decrypted_temp_0 = new global::System.IntPtr ( (void*) arg0 );
            // The name buffer is released last; the returned array does not depend on it.
            global::System.Runtime.InteropServices.Marshal.FreeHGlobal ( decrypted_temp_0 );
            return __marshalledRet;
        }
        
        public unsafe string GetScalarVariableName (int i)
        {
            global::System.IntPtr __intPtr;
            global::System.IntPtr tmp_this = this.m_instance;
            global::vtkFunctionParser* dif = (global::vtkFunctionParser*) Module1.ajo ( (global::vtkObjectBase*) tmp_this.ToPointer ( ) );
            bool difNotNull = dif != null;
            if (! difNotNull)
            {
                throw new System.ApplicationException ( "Could not downcast pointer to native class." );
            }
            // The native string from Module1.aka is copied into a managed string. PtrToStringAnsi
            // returns null if that pointer is zero.
            sbyte* __ret = Module1.aka ( (global::vtkFunctionParser*) dif, @i );
            __intPtr = new global::System.IntPtr ( (void*) __ret );
            return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi ( __intPtr );
        }
        
        public unsafe string GetVectorVariableName (int i)
        {
            global::System.IntPtr __intPtr;
            global::System.IntPtr tmp_this = this.m_instance;
            global::vtkFunctionParser* dif = (global::vtkFunctionParser*) Module1.ajo ( (global::vtkObjectBase*) tmp_this.ToPointer ( ) );
            bool difNotNull = dif != null;
            if (! difNotNull)
            {
                throw new System.ApplicationException ( "Could not downcast pointer to native class." );
            }
            // The vector-name lookup works like GetScalarVariableName but goes through
            // Module1.akb.
            sbyte* __ret = Module1.akb ( (global::vtkFunctionParser*) dif, @i );
            __intPtr = new global::System.IntPtr ( (void*) __ret );
            return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi ( __intPtr );
        }
        
        public unsafe void RemoveAllVariables ()
        {
            global::System.IntPtr tmp_this = this.m_instance;
            global::vtkFunctionParser* dif = (global::vtkFunctionParser*) Module1.ajo ( (global::vtkObjectBase*) tmp_this.ToPointer ( ) );
            bool difNotNull = dif != null;
            if (! difNotNull)
            {
                throw new System.ApplicationException ( "Could not downcast pointer to native class." );
            }
            // Clears everything through Module1.akc; the scalar-only and vector-only variants
            // below use akd and ake instead.
            Module1.akc ( (global::vtkFunctionParser*) dif );
        }
        
        public unsafe void RemoveScalarVariables ()
        {
            global::System.IntPtr tmp_this = this.m_instance;
            global::vtkFunctionParser* dif = (global::vtkFunctionParser*) Module1.ajo ( (global::vtkObjectBase*) tmp_this.ToPointer ( ) );
            bool difNotNull = dif != null;
            if (! difNotNull)
            {
                throw new System.ApplicationException ( "Could not downcast pointer to native class." );
            }
            // Calls Module1.akd with the resolved pointer; no managed list of names or values
            // needs clearing, since none is kept.
            Module1.akd ( (global::vtkFunctionParser*) dif );
        }
        
        public unsafe void RemoveVectorVariables ()
        {
            global::System.IntPtr tmp_this = this.m_instance;
            global::vtkFunctionParser* dif = (global::vtkFunctionParser*) Module1.ajo ( (global::vtkObjectBase*) tmp_this.ToPointer ( ) );
            bool difNotNull = dif != null;
            if (! difNotNull)
            {
                throw new System.ApplicationException ( "Could not downcast pointer to native class." );
            }
            // Calls Module1.ake with the resolved pointer; as with the other removals, nothing
            // managed is updated.
            Module1.ake ( (global::vtkFunctionParser*) dif );
        }

        /// <summary>
        /// The base is built with false, so the native parser comes only from Module1.ajt below.
        /// </summary>
        public unsafe vtkFunctionParser () : base ( false )
        {
            bool __allocationSucceeded = false;

            try
            {
                global::System.IntPtr __ptr = new global::System.IntPtr ( (void*) Module1.ajt ( ) );
                this.SetNativePointer ( __ptr );
                __allocationSucceeded = true;
            }
            finally
            {
                // If allocation or SetNativePointer throws, the flag stays false and the base is
                // disposed before the exception propagates.
                if (! __allocationSucceeded)
                {
                    base.Dispose ( true );
                }
            }
        }

        public vtkFunctionParser([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing)
            : base(donothing)
        {}

        public vtkFunctionParser(global::System.IntPtr native, [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst)
            : base(native, bConst)
        {}

        private void DisposeManaged()
        {}

        protected override void Dispose([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing)
        {
            // The return in try still runs the finally, so disposing calls base.Dispose(true)
            // once; the finalizer path calls only base.Dispose(false).
            if (disposing)
            {
                try
                {
                    return;
                }
                finally
                {
                    base.Dispose(true);
                }
            }

            base.Dispose(false);
        }
    }
}
