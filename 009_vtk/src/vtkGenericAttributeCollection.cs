/*
 * Wraps a native generic attribute collection for managed callers. Each instance method turns the
 * stored m_instance pointer into the native collection type through Module1.ast and throws
 * ApplicationException when that gives zero. It then passes its arguments to one Module1 entry
 * point and returns that result as is. Methods that take another wrapper convert the argument's
 * pointer first and this object's pointer second, so the argument's check runs first. Native
 * pointers that come back are wrapped in new managed objects with bConst false, and strings cross
 * the boundary as ANSI text. The parameterless constructor calls base.Dispose(true) if it fails
 * partway.
 */
namespace vtk {
    public class vtkGenericAttributeCollection : vtkObject {
        /// <summary>
        /// Copies the native ANSI class name into a managed string. If the pointer handed to
        /// PtrToStringAnsi is zero, the method returns null instead of throwing.
        /// </summary>
        public unsafe string GetClassName() {
            global::vtkGenericAttributeCollection* tmp;
            nint nat;
            sbyte* r;
            nint ip = this.m_instance;
            // Every method in this class treats a zero result from ast as a failed downcast, with
            // the same exception message. No native call is made on this object after that.
            tmp = global::Module1.ast((global::vtkObjectBase*)ip);
            if ((nint)tmp == 0) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            r = global::Module1.vo((global::vtkObjectBase*)tmp);
            nat = (nint)r;
            return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(nat);
        }

        /// <summary>
        /// Wraps whatever pointer comes back in a new managed object with bConst false. Unlike
        /// SafeDownCast, a zero result is not tested here, so a wrapper is still built around it.
        /// </summary>
        public unsafe vtkGenericAttributeCollection NewInstance() {
            global::vtkGenericAttributeCollection* tmp;
            nint nat;
            global::vtkGenericAttributeCollection* r;
            nint ip = this.m_instance;
            tmp = global::Module1.ast((global::vtkObjectBase*)ip);
            if ((nint)tmp == 0) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            r = global::Module1.ata(tmp);
            nat = (nint)r;
            return new vtkGenericAttributeCollection(nat, false);
        }

        /// <summary>
        /// Converts in two steps: the argument's pointer goes through Module1.wj, whose result is
        /// typed as a vtkObject pointer, and then through Module1.ast. A null o throws
        /// NullReferenceException at GetNativePointer before any native call.
        /// </summary>
        public static unsafe vtkGenericAttributeCollection SafeDownCast(vtkObject o) {
            global::vtkObject* tmpp;
            nint nat;
            global::vtkGenericAttributeCollection* r;
            nint ip = o.GetNativePointer();
            tmpp = global::Module1.wj((global::vtkObjectBase*)ip);
            // A failed first cast throws here, and a null result from the second cast makes the
            // method return null.
            if ((nint)tmpp == 0) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            r = global::Module1.ast((global::vtkObjectBase*)tmpp);
            nat = (nint)r;
            // Returning null here instead of throwing lets callers try the cast and test the
            // result. For example, a wrapper around some other vtkObject type for which ast
            // returns zero ends here.
            if (nat == 0) {
                return null;
            }
            return new vtkGenericAttributeCollection(nat, false);
        }

        /// <summary>
        /// The count getters below return the native int unchanged. Nothing on the managed side
        /// checks its sign or range.
        /// </summary>
        public unsafe int GetNumberOfAttributes() {
            global::vtkGenericAttributeCollection* tmp;
            nint ip = this.m_instance;
            tmp = global::Module1.ast((global::vtkObjectBase*)ip);
            if ((nint)tmp == 0) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            return global::Module1.atc(tmp);
        }

        public unsafe int GetNumberOfComponents() {
            global::vtkGenericAttributeCollection* tmp;
            nint ip = this.m_instance;
            tmp = global::Module1.ast((global::vtkObjectBase*)ip);
            if ((nint)tmp == 0) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            return global::Module1.atd(tmp);
        }

        public unsafe int GetNumberOfPointCenteredComponents() {
            global::vtkGenericAttributeCollection* tmp;
            nint ip = this.m_instance;
            tmp = global::Module1.ast((global::vtkObjectBase*)ip);
            if ((nint)tmp == 0) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            return global::Module1.ate(tmp);
        }

        public unsafe int GetMaxNumberOfComponents() {
            global::vtkGenericAttributeCollection* tmp;
            nint ip = this.m_instance;
            tmp = global::Module1.ast((global::vtkObjectBase*)ip);
            if ((nint)tmp == 0) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            return global::Module1.atf(tmp);
        }

        /// <summary>
        /// The native value is returned as uint with no conversion or scaling on the managed side.
        /// </summary>
        public unsafe uint GetActualMemorySize() {
            global::vtkGenericAttributeCollection* tmp;
            nint ip = this.m_instance;
            tmp = global::Module1.ast((global::vtkObjectBase*)ip);
            if ((nint)tmp == 0) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            return global::Module1.atg(tmp);
        }

        /// <summary>
        /// The result stays an int rather than a bool, so callers compare it with zero themselves.
        /// </summary>
        public unsafe int IsEmpty() {
            global::vtkGenericAttributeCollection* tmp;
            nint ip = this.m_instance;
            tmp = global::Module1.ast((global::vtkObjectBase*)ip);
            if ((nint)tmp == 0) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            return global::Module1.ath(tmp);
        }

        /// <summary>
        /// The index goes to the native call without a managed range check. Whatever pointer
        /// returns is wrapped without a zero test, and each call makes a distinct managed wrapper,
        /// even for the same index.
        /// </summary>
        public unsafe vtkGenericAttribute GetAttribute(int i) {
            global::vtkGenericAttributeCollection* tmp;
            nint nat;
            global::vtkGenericAttribute* r;
            nint ip = this.m_instance;
            tmp = global::Module1.ast((global::vtkObjectBase*)ip);
            if ((nint)tmp == 0) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            r = global::Module1.ati(tmp, i);
            nat = (nint)r;
            return new vtkGenericAttribute(nat, false);
        }

        /// <summary>
        /// Copies name into an unmanaged ANSI buffer, passes that buffer to the native lookup and
        /// returns the native int unchanged. StringToHGlobalAnsi returns zero for a null string, so
        /// a null name reaches atj as a zero pointer.
        /// </summary>
        public unsafe int FindAttribute(string name) {
            global::vtkGenericAttributeCollection* tmp;
            sbyte* pstr;
            nint ptrToFree;
            nint ip;
            nint ptr = global::System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(name);
            pstr = (sbyte*)ptr;
            ip = this.m_instance;
            tmp = global::Module1.ast((global::vtkObjectBase*)ip);
            if ((nint)tmp == 0) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            var ca = global::Module1.atj(tmp, pstr);
            ptrToFree = (nint)pstr;
            // The buffer is freed only after atj has returned, because atj receives a pointer into
            // it. FreeHGlobal on the zero pointer from a null name does nothing.
            global::System.Runtime.InteropServices.Marshal.FreeHGlobal(ptrToFree);
            return ca;
        }

        /// <summary>
        /// The index is forwarded without a managed check and the native int is returned unchanged.
        /// </summary>
        public unsafe int GetAttributeIndex(int i) {
            global::vtkGenericAttributeCollection* tmp;
            nint ip = this.m_instance;
            tmp = global::Module1.ast((global::vtkObjectBase*)ip);
            if ((nint)tmp == 0) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            return global::Module1.atk(tmp, i);
        }

        /// <summary>
        /// Converts a with Module1.ass before converting this object with ast, so a wrapper of the
        /// wrong type throws before any call on this collection's pointer. A null a throws
        /// NullReferenceException at GetNativePointer.
        /// </summary>
        public unsafe void InsertNextAttribute(vtkGenericAttribute a) {
            global::vtkGenericAttributeCollection* tmpp;
            global::vtkGenericAttribute* tmpa;
            nint ip1;
            nint ip;
            ip1 = a.GetNativePointer();
            tmpa = global::Module1.ass((global::vtkObjectBase*)ip1);
            if ((nint)tmpa == 0) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            ip = this.m_instance;
            tmpp = global::Module1.ast((global::vtkObjectBase*)ip);
            if ((nint)tmpp == 0) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.atl(tmpp, tmpa);
        }

        /// <summary>
        /// Uses the same conversion order and checks as InsertNextAttribute. The index i goes first
        /// to the native call, unchecked, followed by the attribute.
        /// </summary>
        public unsafe void InsertAttribute(int i, vtkGenericAttribute a) {
            global::vtkGenericAttributeCollection* tmpp;
            global::vtkGenericAttribute* tmpa;
            nint ip1;
            nint ip;
            ip1 = a.GetNativePointer();
            tmpa = global::Module1.ass((global::vtkObjectBase*)ip1);
            if ((nint)tmpa == 0) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            ip = this.m_instance;
            tmpp = global::Module1.ast((global::vtkObjectBase*)ip);
            if ((nint)tmpp == 0) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.atm(tmpp, i, tmpa);
        }

        /// <summary>
        /// The index goes to the native call without a managed range check.
        /// </summary>
        public unsafe void RemoveAttribute(int i) {
            global::vtkGenericAttributeCollection* tmp;
            nint ip = this.m_instance;
            tmp = global::Module1.ast((global::vtkObjectBase*)ip);
            if ((nint)tmp == 0) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.atn(tmp, i);
        }

        public unsafe void Reset() {
            global::vtkGenericAttributeCollection* tmp;
            nint ip = this.m_instance;
            tmp = global::Module1.ast((global::vtkObjectBase*)ip);
            if ((nint)tmp == 0) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.ato(tmp);
        }

        /// <summary>
        /// other is converted with ast, the same conversion used on this object, so it must itself
        /// wrap a native collection. Its check runs first, and a null other throws
        /// NullReferenceException before any native call.
        /// </summary>
        public unsafe void DeepCopy(vtkGenericAttributeCollection other) {
            global::vtkGenericAttributeCollection* tmpp;
            global::vtkGenericAttributeCollection* tmpo;
            nint ip1;
            nint ip;
            ip1 = other.GetNativePointer();
            tmpo = global::Module1.ast((global::vtkObjectBase*)ip1);
            if ((nint)tmpo == 0) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            ip = this.m_instance;
            tmpp = global::Module1.ast((global::vtkObjectBase*)ip);
            if ((nint)tmpp == 0) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.atp(tmpp, tmpo);
        }

        /// <summary>
        /// The conversion and checks match DeepCopy; only the native entry point differs (atq
        /// instead of atp).
        /// </summary>
        public unsafe void ShallowCopy(vtkGenericAttributeCollection other) {
            global::vtkGenericAttributeCollection* tmpp;
            global::vtkGenericAttributeCollection* tmpo;
            nint ip1;
            nint ip;
            ip1 = other.GetNativePointer();
            tmpo = global::Module1.ast((global::vtkObjectBase*)ip1);
            if ((nint)tmpo == 0) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            ip = this.m_instance;
            tmpp = global::Module1.ast((global::vtkObjectBase*)ip);
            if ((nint)tmpp == 0) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.atq(tmpp, tmpo);
        }

        /// <summary>
        /// Both integers are passed to the native call unchecked, attribute first and then
        /// component.
        /// </summary>
        public unsafe void SetActiveAttribute(int attribute, int component) {
            global::vtkGenericAttributeCollection* tmp;
            nint ip = this.m_instance;
            tmp = global::Module1.ast((global::vtkObjectBase*)ip);
            if ((nint)tmp == 0) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.atr(tmp, attribute, component);
        }

        public unsafe void SetAttributesToInterpolateToAll() {
            global::vtkGenericAttributeCollection* tmp;
            nint ip = this.m_instance;
            tmp = global::Module1.ast((global::vtkObjectBase*)ip);
            if ((nint)tmp == 0) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.atv(tmp);
        }

        /// <summary>
        /// Starts from base(false), then gets a native object from Module1.atb and stores it with
        /// SetNativePointer.
        /// </summary>
        public unsafe vtkGenericAttributeCollection() : base(false) {
            var b = false;
            try {
                var r = global::Module1.atb();
                var ptr = (nint)r;
                base.SetNativePointer(ptr);
                // b becomes true only after SetNativePointer returns. If atb or SetNativePointer
                // throws, the finally block calls base.Dispose(true) and the exception still
                // propagates; on success the finally does nothing.
                b = true;
            }

            finally {
                if (!b)
                    base.Dispose(true);
            }
        }

        /// <summary>
        /// Passes donothing straight to the base and creates no native object itself.
        /// </summary>
        public vtkGenericAttributeCollection([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : base(donothing) {
        }

        /// <summary>
        /// Wraps an existing native pointer without creating one or testing it for zero. Every
        /// wrapper-returning method in this class builds its result this way with bConst false.
        /// </summary>
        public vtkGenericAttributeCollection(nint native, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : base(native, bConst) {
        }

        private void ReleaseManaged() {
        }

        /// <summary>
        /// With disposing false, only base.Dispose(false) runs. With true, ReleaseManaged runs
        /// first, and base.Dispose(true) sits in finally so it still runs if ReleaseManaged throws.
        /// </summary>
        protected override void Dispose([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing) {
            if (!disposing)
                base.Dispose(false);
            else {
                try {
                    ReleaseManaged();
                }
                finally {
                    base.Dispose(true);
                }
            }
        }
    }
}
