// 多角柱：断面 sec（[x, z] の配列、閉じた多角形）を高さ y0 から y1 まで立ち上げた立体の THREE.Geometry。
// 下面（y0）の頂点は x 方向に dx0 ずらす（傾斜した柱）。側面は PolyPlane4_Geometry.js の四角形。
function PolyCube_Geometry(sec, y0, y1, dx0) {
  var geom = new THREE.Geometry();
  var pts = [];
  sec.forEach(function (p) {
    var v = new THREE.Vector2(p[0], p[1]);
    // 重なった頂点（長さ 0 の辺）は除く
    if (pts.length === 0 || v.distanceTo(pts[pts.length - 1]) > 1e-6) pts.push(v);
  });
  if (pts.length > 1 && pts[0].distanceTo(pts[pts.length - 1]) <= 1e-6) pts.pop();
  // 上から見て反時計回りにそろえ、面を外向きにする
  if (!THREE.ShapeUtils.isClockWise(pts)) pts.reverse();
  var n = pts.length;
  var lower = pts.map(function (p) { return new THREE.Vector3(p.x + dx0, y0, p.y); });
  var upper = pts.map(function (p) { return new THREE.Vector3(p.x, y1, p.y); });

  for (var i = 0; i < n; i++) {
    var j = (i + 1) % n;
    add_PolyPlane4(geom, lower[i], lower[j], upper[j], upper[i]);
  }

  // 上面と下面は断面を三角形に分けて張る
  var tri = THREE.ShapeUtils.triangulateShape(pts, []);
  var nl = geom.vertices.length;
  lower.forEach(function (v) { geom.vertices.push(v); });
  upper.forEach(function (v) { geom.vertices.push(v); });
  tri.forEach(function (t) {
    geom.faces.push(new THREE.Face3(nl + t[0], nl + t[1], nl + t[2]));
    geom.faces.push(new THREE.Face3(nl + n + t[2], nl + n + t[1], nl + n + t[0]));
  });

  geom.computeFaceNormals();
  return geom;
}
