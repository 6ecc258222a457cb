// Stand-in for the outside framework's application model: nodes that keep their values per aspect (language), built at run time for the model interfaces.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Linq;
using System.Reflection;
using System.Reflection.Emit;
using DevExpress.ExpressApp.DC;

namespace DevExpress.ExpressApp.Model {
    public interface IModelNode {
        IModelNode Parent { get; }
        /// <summary>The root of the model, seen through the members every node may need.</summary>
        IModelNodeApplication Application { get; }
        int NodeCount { get; }
        IModelNode GetNode(int index);
        IModelNode GetNode(string id);
        T AddNode<T>(string id) where T : IModelNode;
        T GetValue<T>(string name);
        void SetValue<T>(string name, T value);
    }
    /// <summary>The child nodes of a list node: by position and by Id.</summary>
    public interface IModelList<T> : IList<T> where T : IModelNode {
        T this[string id] { get; }
    }
    /// <summary>Adds extension interfaces to the nodes of a model interface.</summary>
    public sealed class ModelInterfaceExtenders {
        readonly Dictionary<Type, List<Type>> extenders = new Dictionary<Type, List<Type>>();
        public void Add<TTarget, TExtension>() {
            Add(typeof(TTarget), typeof(TExtension));
        }
        public void Add(Type target, Type extension) {
            List<Type> list;
            if(!extenders.TryGetValue(target, out list)) {
                list = new List<Type>();
                extenders.Add(target, list);
            }
            if(!list.Contains(extension)) list.Add(extension);
        }
        public IEnumerable<Type> GetExtenders(Type target) {
            var result = new List<Type>();
            foreach(var pair in extenders) {
                if(pair.Key.IsAssignableFrom(target)) result.AddRange(pair.Value);
            }
            return result;
        }
    }
}

namespace DevExpress.ExpressApp.Model {
    /// <summary>What any node can ask of the model's root: the options and the class node of a type.</summary>
    public interface IModelNodeApplication {
        IModelOptions Options { get; }
        IModelNodeApplication BOModel { get; }
        IModelClass GetClass(Type type);
    }
}

namespace DevExpress.ExpressApp.Model.Core {
    public sealed class CurrentAspectProvider {
        public CurrentAspectProvider() { CurrentAspect = ""; }
        public string CurrentAspect { get; set; }
    }
    public sealed class ModelValueInfo {
        public ModelValueInfo(PropertyInfo property) {
            Name = property.Name;
            PropertyType = property.PropertyType;
            var localizable = (LocalizableAttribute)Attribute.GetCustomAttribute(property, typeof(LocalizableAttribute));
            IsLocalizable = localizable != null && localizable.IsLocalizable;
            IsReadOnly = !property.CanWrite;
            var defaultValue = (DefaultValueAttribute)Attribute.GetCustomAttribute(property, typeof(DefaultValueAttribute));
            if(defaultValue != null) { HasDefaultValue = true; DefaultValue = defaultValue.Value; }
        }
        public string Name { get; private set; }
        public Type PropertyType { get; private set; }
        public bool IsLocalizable { get; private set; }
        public bool IsReadOnly { get; private set; }
        public bool HasDefaultValue { get; private set; }
        public object DefaultValue { get; private set; }
    }
    /// <summary>What a node type holds: its value properties (not child nodes) over all its interfaces.</summary>
    public sealed class ModelNodeInfo {
        internal ModelNodeInfo(IEnumerable<Type> interfaces) {
            Interfaces = interfaces.ToList();
            var values = new List<ModelValueInfo>();
            foreach(Type iface in AllInterfaces(Interfaces)) {
                foreach(PropertyInfo property in iface.GetProperties()) {
                    if(property.GetIndexParameters().Length > 0) continue;
                    if(ModelNode.IsChildNodeProperty(property)) continue;
                    if(values.Any(v => v.Name == property.Name)) continue;
                    values.Add(new ModelValueInfo(property));
                }
            }
            ValuesInfo = values;
        }
        public IList<Type> Interfaces { get; private set; }
        public IList<ModelValueInfo> ValuesInfo { get; private set; }
        public ModelValueInfo GetValueInfo(string name) {
            return ValuesInfo.FirstOrDefault(v => v.Name == name);
        }
        internal static IEnumerable<Type> AllInterfaces(IEnumerable<Type> interfaces) {
            var result = new List<Type>();
            foreach(Type iface in interfaces) {
                if(!result.Contains(iface)) result.Add(iface);
                foreach(Type inherited in iface.GetInterfaces()) {
                    if(!result.Contains(inherited)) result.Add(inherited);
                }
            }
            return result;
        }
    }
    public interface IModelNodeInternalCached {
        IModelNode ModelNodeInternal { get; }
    }
    /// <summary>A node of the application model: an Id, values per aspect and child nodes.</summary>
    public partial class ModelNode : IModelNode, IEnumerable {
        readonly Dictionary<string, Dictionary<string, object>> valuesByAspect = new Dictionary<string, Dictionary<string, object>>();
        readonly List<ModelNode> nodes = new List<ModelNode>();
        readonly Dictionary<string, ModelNode> childNodes = new Dictionary<string, ModelNode>();
        public ModelNode() { }
        public string Id { get; set; }
        public int? Index { get; set; }
        public ModelNode Parent { get; private set; }
        IModelNode IModelNode.Parent { get { return Parent; } }
        IModelNodeApplication IModelNode.Application { get { return Root; } }
        public ModelNodeInfo NodeInfo { get; internal set; }
        internal Type ListItemType { get; set; }
        public ModelApplicationBase Root {
            get {
                ModelNode node = this;
                while(node.Parent != null) node = node.Parent;
                return node as ModelApplicationBase;
            }
        }
        public IList<ModelNode> Nodes { get { return nodes.AsReadOnly(); } }
        public int NodeCount { get { return nodes.Count; } }
        public IModelNode GetNode(int index) { return nodes[index]; }
        public IModelNode GetNode(string id) { return nodes.FirstOrDefault(n => n.Id == id); }
        public T AddNode<T>(string id) where T : IModelNode {
            return (T)(object)AddNode(typeof(T), id);
        }
        public ModelNode AddNode(Type nodeType, string id) {
            if(GetNode(id) != null) throw new InvalidOperationException(string.Format("The '{0}' node already holds a node with Id '{1}'.", Id, id));
            ModelNode node = ModelNodeFactory.Create(nodeType, Root != null ? Root.Extenders : null, false);
            node.Id = id;
            node.Index = nodes.Count;
            node.Parent = this;
            nodes.Add(node);
            return node;
        }
        public void Remove() {
            if(Parent != null) {
                Parent.nodes.Remove(this);
                foreach(var pair in Parent.childNodes.Where(p => p.Value == this).ToList()) Parent.childNodes.Remove(pair.Key);
                Parent = null;
            }
        }
        /// <summary>A child node under a property name (e.g. BOModel), made on first use.</summary>
        protected internal object GetChildNode(Type nodeType, string name) {
            ModelNode node;
            if(!childNodes.TryGetValue(name, out node)) {
                node = ModelNodeFactory.Create(nodeType, Root != null ? Root.Extenders : null, false);
                node.Id = name;
                node.Parent = this;
                childNodes.Add(name, node);
                nodes.Add(node);
            }
            return node;
        }
        string CurrentAspect {
            get {
                ModelApplicationBase root = Root;
                return root != null ? root.CurrentAspectProvider.CurrentAspect : "";
            }
        }
        public bool HasValue(string name) {
            Dictionary<string, object> values;
            return (valuesByAspect.TryGetValue(CurrentAspect, out values) && values.ContainsKey(name))
                || (valuesByAspect.TryGetValue("", out values) && values.ContainsKey(name));
        }
        /// <summary>The value of the current aspect, else of the default aspect, else computed by a domain logic, else the declared default.</summary>
        public T GetValue<T>(string name) {
            object value = GetValue(name);
            return value == null ? default(T) : (T)value;
        }
        public object GetValue(string name) {
            Dictionary<string, object> values;
            object value;
            if(valuesByAspect.TryGetValue(CurrentAspect, out values) && values.TryGetValue(name, out value)) return value;
            if(valuesByAspect.TryGetValue("", out values) && values.TryGetValue(name, out value)) return value;
            MethodInfo getter = ModelNodeFactory.FindLogicMethod(this, "Get_" + name);
            if(getter != null) return getter.Invoke(null, new object[] { this });
            ModelValueInfo info = NodeInfo != null ? NodeInfo.GetValueInfo(name) : null;
            if(info != null && info.HasDefaultValue) return info.DefaultValue;
            return null;
        }
        public void SetValue<T>(string name, T value) {
            SetValue(name, (object)value);
        }
        public void SetValue(string name, object value) {
            Dictionary<string, object> values;
            if(!valuesByAspect.TryGetValue(CurrentAspect, out values)) {
                values = new Dictionary<string, object>();
                valuesByAspect.Add(CurrentAspect, values);
            }
            values[name] = value;
        }
        /// <summary>Calls the domain logic method that implements a model interface method.</summary>
        protected internal object InvokeLogic(string methodName, object[] args) {
            MethodInfo method = ModelNodeFactory.FindLogicMethod(this, methodName);
            if(method == null) throw new NotSupportedException(string.Format("No domain logic implements '{0}' for the '{1}' node.", methodName, Id));
            return method.Invoke(null, new object[] { this }.Concat(args).ToArray());
        }
        protected internal IEnumerator<T> GetListEnumerator<T>() {
            return nodes.OfType<T>().GetEnumerator();
        }
        protected internal T GetListItemAt<T>(int index) {
            return nodes.OfType<T>().ElementAt(index);
        }
        protected internal T GetListItem<T>(string id) {
            return (T)(object)nodes.FirstOrDefault(n => n.Id == id);
        }
        public IEnumerator GetEnumerator() { return nodes.GetEnumerator(); }
        public override string ToString() { return Id; }
        internal static bool IsChildNodeProperty(PropertyInfo property) {
            return typeof(IModelNode).IsAssignableFrom(property.PropertyType) && property.PropertyType.IsInterface && !property.CanWrite;
        }
    }
    /// <summary>The root node: it also holds the aspects (languages) and the interface extenders.</summary>
    public class ModelApplicationBase : ModelNode, IModelNodeApplication {
        /// <summary>The root's child node under that property name (as the application interface declares it).</summary>
        object GetRootChild(string name) {
            foreach(Type iface in NodeInfo != null ? ModelNodeInfo.AllInterfaces(NodeInfo.Interfaces) : Type.EmptyTypes) {
                PropertyInfo property = iface.GetProperty(name);
                if(property != null) return property.GetValue(this, null);
            }
            return null;
        }
        IModelOptions IModelNodeApplication.Options { get { return (IModelOptions)GetRootChild("Options"); } }
        /// <summary>The class node of a type in the BOModel node.</summary>
        public IModelClass GetClass(Type type) {
            var boModel = GetRootChild("BOModel") as IEnumerable;
            return boModel == null ? null : boModel.OfType<IModelClass>().FirstOrDefault(c => c.TypeInfo != null && c.TypeInfo.Type == type);
        }
        /// <summary>
        /// BOModel gives back the root node itself in this stub, whereas XAF's
        /// IModelApplication.BOModel returns the separate BOModel child node that lists the
        /// business classes.
        /// </summary>
        IModelNodeApplication IModelNodeApplication.BOModel { get { return this; } }
        readonly List<string> aspects = new List<string>();
        public ModelApplicationBase() {
            CurrentAspectProvider = new CurrentAspectProvider();
            Id = "Application";
        }
        public CurrentAspectProvider CurrentAspectProvider { get; private set; }
        /// <summary>Whether several applications share this model as their master.</summary>
        public bool HasMultipleMasters { get; set; }
        public ModelInterfaceExtenders Extenders { get; internal set; }
        public void AddAspect(string aspect) {
            if(!string.IsNullOrEmpty(aspect) && !aspects.Contains(aspect)) aspects.Add(aspect);
        }
        public IEnumerable<string> GetAspectNames() { return aspects.ToArray(); }
        public int AspectCount { get { return aspects.Count + 1; } }
        /// <summary>Index 0 is the default aspect ""; the added aspects follow.</summary>
        public string GetAspect(int index) { return index <= 0 ? "" : aspects[index - 1]; }
        public int GetAspectIndex(string aspect) {
            if(string.IsNullOrEmpty(aspect)) return 0;
            int index = aspects.IndexOf(aspect);
            return index < 0 ? -1 : index + 1;
        }
    }
    public static class ModelEditorHelper {
        /// <summary>The Ids from under the root down to the node, joined by backslashes, e.g. ActionDesign\Actions\Save.</summary>
        public static string GetModelNodePath(ModelNode node) {
            var ids = new List<string>();
            for(ModelNode current = node; current != null && current.Parent != null; current = current.Parent) {
                ids.Insert(0, current.Id);
            }
            return string.Join(@"\", ids);
        }
    }
    /// <summary>Makes classes at run time that implement model interfaces on top of ModelNode.</summary>
    public static class ModelNodeFactory {
        static readonly Dictionary<string, Type> nodeTypes = new Dictionary<string, Type>();
        static readonly List<Type> logicTypes = new List<Type>();
        static ModuleBuilder moduleBuilder;
        public static void RegisterDomainLogic(Type logicType) {
            lock(logicTypes) {
                if(!logicTypes.Contains(logicType)) logicTypes.Add(logicType);
            }
        }
        internal static MethodInfo FindLogicMethod(ModelNode node, string name) {
            lock(logicTypes) {
                foreach(Type logic in logicTypes) {
                    foreach(MethodInfo method in logic.GetMethods(BindingFlags.Public | BindingFlags.Static)) {
                        var parameters = method.GetParameters();
                        if(method.Name == name && parameters.Length > 0 && parameters[0].ParameterType.IsInstanceOfType(node)) return method;
                    }
                }
            }
            return null;
        }
        public static ModelApplicationBase CreateApplication(Type applicationInterface, ModelInterfaceExtenders extenders) {
            var root = (ModelApplicationBase)Create(applicationInterface, extenders, true);
            root.Extenders = extenders ?? new ModelInterfaceExtenders();
            return root;
        }
        internal static ModelNode Create(Type nodeInterface, ModelInterfaceExtenders extenders, bool isRoot) {
            var interfaces = new List<Type> { nodeInterface };
            if(extenders != null) interfaces.AddRange(extenders.GetExtenders(nodeInterface).Where(t => !interfaces.Contains(t)));
            Type baseType = isRoot ? typeof(ModelApplicationBase) : typeof(ModelNode);
            Type type = GetNodeType(baseType, interfaces);
            var node = (ModelNode)Activator.CreateInstance(type);
            node.NodeInfo = new ModelNodeInfo(interfaces);
            return node;
        }
        static Type GetNodeType(Type baseType, List<Type> interfaces) {
            string key = baseType.Name + ":" + string.Join(";", interfaces.Select(t => t.AssemblyQualifiedName));
            lock(nodeTypes) {
                Type result;
                if(!nodeTypes.TryGetValue(key, out result)) {
                    result = BuildNodeType(baseType, interfaces, "ModelNode_" + nodeTypes.Count + "_" + interfaces[0].Name);
                    nodeTypes.Add(key, result);
                }
                return result;
            }
        }
        static Type BuildNodeType(Type baseType, List<Type> interfaces, string name) {
            if(moduleBuilder == null) {
                var assembly = AppDomain.CurrentDomain.DefineDynamicAssembly(new AssemblyName("ModelNodes"), AssemblyBuilderAccess.Run);
                moduleBuilder = assembly.DefineDynamicModule("ModelNodes");
            }
            var all = ModelNodeInfo.AllInterfaces(interfaces).Where(t => t != typeof(IModelNode) && t != typeof(IEnumerable)).ToList();
            TypeBuilder type = moduleBuilder.DefineType(name, TypeAttributes.Public | TypeAttributes.Class, baseType, all.ToArray());
            const MethodAttributes implAttributes = MethodAttributes.Private | MethodAttributes.Virtual | MethodAttributes.Final | MethodAttributes.HideBySig | MethodAttributes.NewSlot;
            foreach(Type iface in all) {
                foreach(MethodInfo method in iface.GetMethods()) {
                    var parameters = method.GetParameters().Select(p => p.ParameterType).ToArray();
                    MethodBuilder impl = type.DefineMethod(iface.FullName + "." + method.Name, implAttributes, method.ReturnType, parameters);
                    ILGenerator il = impl.GetILGenerator();
                    EmitBody(il, iface, method, parameters);
                    type.DefineMethodOverride(impl, method);
                }
            }
            return type.CreateType();
        }
        static void EmitBody(ILGenerator il, Type iface, MethodInfo method, Type[] parameters) {
            Type nodeType = typeof(ModelNode);
            const BindingFlags flags = BindingFlags.Instance | BindingFlags.Public | BindingFlags.NonPublic;
            if(method.IsSpecialName && (method.Name.StartsWith("get_") || method.Name.StartsWith("set_"))) {
                string propertyName = method.Name.Substring(4);
                PropertyInfo property = iface.GetProperty(propertyName);
                if(property != null && property.GetIndexParameters().Length == 0) {
                    if(propertyName == "Id" && property.PropertyType == typeof(string)) {
                        il.Emit(OpCodes.Ldarg_0);
                        if(method.Name.StartsWith("set_")) il.Emit(OpCodes.Ldarg_1);
                        PropertyInfo id = nodeType.GetProperty("Id");
                        il.Emit(OpCodes.Call, method.Name.StartsWith("get_") ? id.GetGetMethod() : id.GetSetMethod());
                        il.Emit(OpCodes.Ret);
                        return;
                    }
                    if(method.Name.StartsWith("get_")) {
                        il.Emit(OpCodes.Ldarg_0);
                        if(ModelNode.IsChildNodeProperty(property)) {
                            il.Emit(OpCodes.Ldtoken, property.PropertyType);
                            il.Emit(OpCodes.Call, typeof(Type).GetMethod("GetTypeFromHandle"));
                            il.Emit(OpCodes.Ldstr, propertyName);
                            il.Emit(OpCodes.Call, nodeType.GetMethod("GetChildNode", flags));
                            il.Emit(OpCodes.Castclass, property.PropertyType);
                        }
                        else {
                            il.Emit(OpCodes.Ldstr, propertyName);
                            il.Emit(OpCodes.Call, nodeType.GetMethods().First(m => m.Name == "GetValue" && m.IsGenericMethod).MakeGenericMethod(property.PropertyType));
                        }
                        il.Emit(OpCodes.Ret);
                        return;
                    }
                    il.Emit(OpCodes.Ldarg_0);
                    il.Emit(OpCodes.Ldstr, propertyName);
                    il.Emit(OpCodes.Ldarg_1);
                    il.Emit(OpCodes.Call, nodeType.GetMethods().First(m => m.Name == "SetValue" && m.IsGenericMethod).MakeGenericMethod(property.PropertyType));
                    il.Emit(OpCodes.Ret);
                    return;
                }
                if(method.Name == "get_Item" && iface.IsGenericType && iface.GetGenericTypeDefinition() == typeof(IList<>)) {
                    il.Emit(OpCodes.Ldarg_0);
                    il.Emit(OpCodes.Ldarg_1);
                    il.Emit(OpCodes.Call, nodeType.GetMethod("GetListItemAt", flags).MakeGenericMethod(method.ReturnType));
                    il.Emit(OpCodes.Ret);
                    return;
                }
                if(property != null && method.Name == "get_Item" && iface.IsGenericType && iface.GetGenericTypeDefinition() == typeof(IModelList<>)) {
                    il.Emit(OpCodes.Ldarg_0);
                    il.Emit(OpCodes.Ldarg_1);
                    il.Emit(OpCodes.Call, nodeType.GetMethod("GetListItem", flags).MakeGenericMethod(method.ReturnType));
                    il.Emit(OpCodes.Ret);
                    return;
                }
            }
            if(method.Name == "GetEnumerator" && method.ReturnType.IsGenericType) {
                il.Emit(OpCodes.Ldarg_0);
                il.Emit(OpCodes.Call, nodeType.GetMethod("GetListEnumerator", flags).MakeGenericMethod(method.ReturnType.GetGenericArguments()[0]));
                il.Emit(OpCodes.Ret);
                return;
            }
            if(method.Name == "get_Count" && iface.IsGenericType && (iface.GetGenericTypeDefinition() == typeof(IModelList<>) || iface.GetGenericTypeDefinition() == typeof(ICollection<>))) {
                il.Emit(OpCodes.Ldarg_0);
                il.Emit(OpCodes.Call, nodeType.GetProperty("NodeCount").GetGetMethod());
                il.Emit(OpCodes.Ret);
                return;
            }
            // Any other member: a static method of the same name in a registered domain logic.
            il.Emit(OpCodes.Ldarg_0);
            il.Emit(OpCodes.Ldstr, method.Name);
            il.Emit(OpCodes.Ldc_I4, parameters.Length);
            il.Emit(OpCodes.Newarr, typeof(object));
            for(int i = 0; i < parameters.Length; i++) {
                il.Emit(OpCodes.Dup);
                il.Emit(OpCodes.Ldc_I4, i);
                il.Emit(OpCodes.Ldarg, i + 1);
                if(parameters[i].IsValueType) il.Emit(OpCodes.Box, parameters[i]);
                il.Emit(OpCodes.Stelem_Ref);
            }
            il.Emit(OpCodes.Call, nodeType.GetMethod("InvokeLogic", flags));
            if(method.ReturnType == typeof(void)) il.Emit(OpCodes.Pop);
            else il.Emit(method.ReturnType.IsValueType ? OpCodes.Unbox_Any : OpCodes.Castclass, method.ReturnType);
            il.Emit(OpCodes.Ret);
        }
    }
}

namespace DevExpress.ExpressApp.DC {
    /// <summary>Marks a static class whose methods implement or compute members of a model interface (first parameter: the node).</summary>
    [AttributeUsage(AttributeTargets.Class, AllowMultiple = true)]
    public sealed class DomainLogicAttribute : Attribute {
        public DomainLogicAttribute(Type interfaceType) { InterfaceType = interfaceType; }
        public Type InterfaceType { get; private set; }
    }
}
