// カーテン版の立体。座標は cm、向きは Pile_Geometry.js と同じ。
// 水平断面（カーテン版の計算断面：横 = 法線方向、縦 = 版の厚さ方向）を上部工下面 ytop から高さ h だけ
// 下へ、前列杭の傾斜角 angle（度）に沿って伸ばす。版の前面は前列杭（岸沖方向 -ss0）の軸から前へ kGx、
// 厚さは -x 側へ。法線方向の中心は杭と同じ w / 2（w は杭の法線方向間隔）。
// tp は断面の形（1〜5）、a〜g は寸法 sp(0)〜sp(6)：a〜e は cm、f と g はそのまま（tp 1 の f は比率、
// tp 4 と 5 の f、g は m）。
function set_create_CurtainWall(w, angle, ytop, h, tp, a, b, c, d, e, f, g, kGx, ss0) {
  var group = new THREE.Group();
  var sec = CurtainWall_Section(tp, a, b, c, d, e, f, g);
  if (sec === null || !(h > 0)) return group;

  var ymax = Math.max.apply(null, sec.map(function (p) { return p[1]; }));
  var xs = sec.map(function (p) { return p[0]; });
  var xc = (Math.min.apply(null, xs) + Math.max.apply(null, xs)) / 2;
  // 断面の (横, 縦) を (x, z) へ：前面（縦の最大）が x = kGx - ss0、横の中央が z = w / 2
  var pts = sec.map(function (p) { return [p[1] - ymax + kGx - ss0, p[0] - xc + w / 2]; });
  var dx = h * Math.tan(angle * Math.PI / 180);
  var geom = PolyCube_Geometry(pts, ytop - h, ytop, dx);

  var material = new THREE.MeshPhongMaterial({
    color: 0x8c8c84,
    side: THREE.DoubleSide,
    transparent: true,
    opacity: 0.6
  });
  group.add(new THREE.Mesh(geom, material));
  return group;
}

// カーテン版の断面の外周（[横, 縦] の配列、縦は前面が最大）。必要な寸法が 0 なら null。
// 高さ a（runy）と b（runx）、幅などの c〜g の意味は形ごとに異なる。
function CurtainWall_Section(tp, a, b, c, d, e, f, g) {
  var z = function (v) { return !(Math.abs(v) >= 0.01); };
  var T = a + b;
  if (tp === 3) {
    if (z(a) || z(c)) return null;
    return [[0, T], [c, T], [c, b], [0, b]];
  }
  if (tp === 4) {
    if (z(a) || z(d)) return null;
    f = f * 100;
    var x3 = c - (c - d - e * 2 - f * 2) / 2;
    return [[0, T], [c, T], [c, b], [x3, b], [x3 - f, b - f], [x3 - f, e], [x3 - f - e, 0],
            [x3 - f - e - d, 0], [x3 - f - e * 2 - d, e], [x3 - f - e * 2 - d, b - f],
            [x3 - f * 2 - e * 2 - d, b], [0, b]];
  }
  if (tp === 5) {
    if (z(a) || z(d)) return null;
    f = f * 100;
    g = g * 100;
    var v3 = d - (d - e - g * 2) / 2;
    var v5 = v3 - g, v7 = v5 + f, v9 = v7 - e - f * 2, v12 = v9 + f;
    return [[0, T + c], [d, T + c], [d, b + c], [v3, b + c], [v5, b + c - g], [v5, c + g], [v5 + g, c],
            [v7, c], [v7, 0], [v9, 0], [v9, c], [v12 - g, c], [v12, c + g], [v12, b + c - g],
            [v12 - g, b + c], [0, b + c]];
  }
  // tp 1 と 2：上の版（幅 c、厚さ a）と、前面の反対側へ出る厚さ b のリブ（付け根の幅 d + 2e、先の幅 d）。
  // tp 1 は d と e を比率 f から求める（m 単位で丸める）。
  if (tp === 1) {
    if (z(a) || z(b) || z(c) || !(Math.abs(f) >= 0.0001)) return null;
    var m = (a + b) / 100 / 2;
    var px = Math.round(m * Math.tan(Math.atan(f) / 2) * 4 * 1000) / 1000 / 2;
    var py = Math.floor(px * 10);
    if (py % 2 !== 0) px = (py + 1) / 10;
    d = px * 100;
    e = b / f;
  } else if (z(a) || z(b) || z(c) || z(d)) {
    return null;
  }
  var x3 = c - (c - d - e * 2) / 2;
  return [[0, T], [c, T], [c, b], [x3, b], [x3 - e, 0], [x3 - e - d, 0], [x3 - e * 2 - d, b], [0, b]];
}
