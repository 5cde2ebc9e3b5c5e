// 四角形の面：4 頂点 a, b, c, d（THREE.Vector3、この順に周る）を geom（THREE.Geometry）に加える。
// 面は三角形 2 枚 (a, b, c) と (a, c, d)。PolyCube_Geometry の側面に使う。
function add_PolyPlane4(geom, a, b, c, d) {
  var n = geom.vertices.length;
  geom.vertices.push(a.clone(), b.clone(), c.clone(), d.clone());
  geom.faces.push(new THREE.Face3(n, n + 1, n + 2));
  geom.faces.push(new THREE.Face3(n, n + 2, n + 3));
}
